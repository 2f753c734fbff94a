Namespace DevExpress.Xpo.DB
    Partial Public Class SQLiteConnectionProvider
        ''' <summary>The tables of this provider's own connection (the Shared form above takes a connection string).</summary>
        Public Shadows Function GetStorageTablesList(includeViews As Boolean) As String()
            Return MyBase.GetStorageTablesList(includeViews)
        End Function
    End Class
End Namespace
