' Stand-in for SMO's ServerConnection: the server name and login a Server is opened with.
Namespace Microsoft.SqlServer.Management.Common

    Public Class ServerConnection

        Public Sub New()
        End Sub

        Public Sub New(serverInstance As String)
            Me.ServerInstance = serverInstance
        End Sub

        Public Sub New(serverInstance As String, userName As String, password As String)
            Me.ServerInstance = serverInstance
            Me.Login = userName
            Me.Password = password
            Me.LoginSecure = False
        End Sub

        Public Property ServerInstance As String
        Public Property Login As String
        Public Property Password As String

    End Class

End Namespace
