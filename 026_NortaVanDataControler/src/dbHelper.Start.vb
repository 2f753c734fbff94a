' What 007 calls on Controler.dbHelper: collections with a criteria, enum tables without a resource manager.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Partial Public Class dbHelper
    ''' <summary>
    ''' Opens a new unit of work on each call, so collections from separate calls do not share
    ''' loaded objects.
    ''' </summary>
    Public Shared Function xpCollection(Infos As XPClassInfo, Criteria As DevExpress.Data.Filtering.CriteriaOperator) As XPCollection
        Return New XPCollection(NewUnitOfWork, Infos, Criteria)
    End Function
    Public Shared Function EnumTable(myEnum As Type, UseID As Boolean, ZeroBased As Boolean, Prefix As String) As DataTable
        Dim table As New DataTable
        table.Columns.Add("OID", GetType(Object))
        table.Columns.Add("DES", GetType(String))
        For Each v In [Enum].GetValues(myEnum)
            ' With UseID, OID holds the member's integer value; otherwise it holds the enum value
            ' itself. DES is the member's name, and rows follow GetValues' order of values.
            table.Rows.Add(If(UseID, CObj(CInt(v)), v), v.ToString)
        Next
        Return table
    End Function
End Class
