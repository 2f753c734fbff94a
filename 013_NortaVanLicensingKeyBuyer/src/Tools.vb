' Builds DataTables with the same ID and DESCRIPTION columns, so callers can bind any of them
' alike: one built from any enum type's names and values, and two fixed lists. Each call returns a
' new table, and nothing is shared between calls.
#Disable Warning IDE1006 ' Naming Styles
Public Class Tools

#Enable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' ενσωματώνει τα στοιχεία ενός enum σε datatable
    ''' </summary>
    ''' <param name="myEnum"></param>
    ''' <returns></returns>
    Public Shared Function EnumTable(myEnum As System.Enum) As DataTable

        'φτιάχνω το datatable
        Dim dt As New DataTable

        ' ID is typed Short, so every enum value must fit that range when the row is added.
        dt.Columns.Add("ID", GetType(Short))
        dt.Columns.Add("DESCRIPTION", GetType(String))


        ' Only the argument's type is used, not its value.
        Dim arr() As String = System.Enum.GetNames(myEnum.GetType)
        For Each name As String In arr
            ' GetNames and GetValues share one order, so a name's index picks its value. For
            ' example, with A=5 and B=2, the names are [B, A] and the values are [2, 5], so A maps
            ' to 5.
            Dim i As Integer = Array.IndexOf(System.Enum.GetNames(myEnum.GetType), name)
            Dim id As Integer = CInt(System.Enum.GetValues(myEnum.GetType).GetValue(i))
            dt.Rows.Add(id, name.ToString())
        Next

        Return dt
    End Function

    ''' <summary>
    ''' Πίνακας διαρκειών (δεν μπορεί να είναι enum!)
    ''' </summary>
    ''' <returns></returns>
    Public Shared Function DurationTable() As DataTable
        'φτιάχνω το datatable
        Dim dt As New DataTable
        ' ID counts months, so 12 is one year and 60 is five years.
        dt.Columns.Add("ID", GetType(Integer))
        dt.Columns.Add("DESCRIPTION", GetType(String))

        dt.Rows.Add(1, "Ένας μήνας")
        dt.Rows.Add(3, "Τρείς μήνες")
        dt.Rows.Add(6, "Εξι μήνες")
        dt.Rows.Add(12, "Ενα έτος")
        dt.Rows.Add(24, "Δύο έτη")
        dt.Rows.Add(36, "Τρία έτη")
        dt.Rows.Add(48, "Τέσσερα έτη")
        dt.Rows.Add(60, "Πέντε έτη")

        Return dt
    End Function

    Public Shared Function VersionTable() As DataTable
        'φτιάχνω το datatable
        Dim dt As New DataTable
        ' ID is a two-digit string, and its description is the full four-digit year.
        dt.Columns.Add("ID", GetType(String))
        dt.Columns.Add("DESCRIPTION", GetType(String))

        dt.Rows.Add("10", "2010")
        dt.Rows.Add("11", "2011")
        dt.Rows.Add("12", "2012")
        dt.Rows.Add("13", "2013")
        dt.Rows.Add("14", "2014")
        dt.Rows.Add("15", "2015")
        dt.Rows.Add("16", "2016")
        dt.Rows.Add("17", "2017")
        dt.Rows.Add("18", "2018")
        dt.Rows.Add("19", "2019")

        Return dt
    End Function

End Class
