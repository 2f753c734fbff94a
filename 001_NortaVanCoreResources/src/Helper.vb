''' <summary>
''' Builds a two-column DataTable from an enum type, pairing each member's numeric value with the
''' resource string stored under that member's name.
''' </summary>
Public Class Helper

    ''' <summary>Array to Table Resources</summary>
    ''' <param name="Source">System.Type</param>
    ''' <param name="Manager">System.Resources.ResourceManager</param>
    Public Shared Function EnumTable(ByVal Source As System.Type,
                                     ByVal Manager As System.Resources.ResourceManager) As DataTable

        Dim Table As DataTable = New DataTable With {.TableName = "Table"}
        ' OID is a unique Short, so enum members sharing a value, or values beyond Short's range,
        ' make Rows.Add throw.
        Dim PrimaryKey As DataColumn = New DataColumn With {.Unique = True, .DataType = GetType(Short), .ColumnName = "OID"}
        Dim ValueMember As DataColumn = New DataColumn With {.Unique = False, .DataType = GetType(String), .ColumnName = "DES"}

        Table.Columns.Add(PrimaryKey)
        Table.Columns.Add(ValueMember)

        For Each _item In [Enum].GetNames(Source)
            ' GetNames and GetValues return members in the same order, so a name's position also
            ' locates its value.
            Dim _index As Integer = Array.IndexOf(System.Enum.GetNames(Source), _item)
            ' A name with no matching resource gets Nothing from GetString, leaving DES empty.
            Table.Rows.Add(CInt(System.Enum.GetValues(Source).GetValue(_index)), Manager.GetString(_item))
        Next

        Return Table

    End Function

End Class
