' Stand-in for SMO's ServerConnection: the server name and login a Server is opened with.
Namespace Microsoft.SqlServer.Management.Common

    Public Class ServerConnection

        Public Sub New(serverInstance As String)
            Me.ServerInstance = serverInstance
        End Sub

        Public Sub New(serverInstance As String, userName As String, password As String)
            Me.New(serverInstance)
            Me.Login = userName
            Me.Password = password
        End Sub

        Public ReadOnly Property ServerInstance As String
        Public ReadOnly Property Login As String
        Public ReadOnly Property Password As String

    End Class

End Namespace
