' Stand-in for the Access (ACE) connection string without a password, as GetConnectionString gives it for Jet.
Namespace DevExpress.Xpo.DB

    Partial Public Class AccessConnectionProvider
        Public Shared Function GetConnectionStringACE(database As String) As String
            Return GetConnectionStringACE(database, Nothing)
        End Function
    End Class

End Namespace
