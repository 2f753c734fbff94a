' Stand-in for XPO's Session: the objects of a class filled from the columns of a query, as the statistics screen (017 sg_Stats) binds them.
Imports System.Collections
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Xpo.Metadata

Namespace DevExpress.Xpo

    Partial Public Class Session

        ''' <summary>Objects of classInfo filled from the columns of a query, matched to members by name.</summary>
        Public Function GetObjectsFromQuery(classInfo As XPClassInfo, sql As String) As ICollection
            Dim result = Layer.Store.Query(SqliteStore.FromTSql(sql), Nothing)
            Return result.Rows.Select(Function(r) Materialize(classInfo, result.Names, r)).ToList()
        End Function

    End Class

End Namespace
