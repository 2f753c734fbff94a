' Stand-in for DevExpress.Xpo.DB.DBTable: the TableName under which NortaVan's 026 logs a schema step.
Namespace DevExpress.Xpo.DB

    Partial Public Class DBTable

        Public ReadOnly Property TableName As String
            Get
                Return Name
            End Get
        End Property

    End Class

End Namespace
