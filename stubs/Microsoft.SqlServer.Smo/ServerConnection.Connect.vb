' Stand-in for SMO's connection handling: Connect reaches only this machine's server; integrated security is
' this machine's user and always signs in, a SQL login must be one of the logins that the setting
' NORTAVAN_SQLSERVER_LOGINS lists ("user=password;user2=password2", environment or appSettings).
Namespace Microsoft.SqlServer.Management.Common

    Public Enum SqlExecutionModes
        ExecuteSql = 1
        CaptureSql = 2
        ExecuteAndCaptureSql = 3
    End Enum

    Partial Public Class ServerConnection

        Public Const SqlServerLoginsSetting As String = "NORTAVAN_SQLSERVER_LOGINS"

        Public Property LoginSecure As Boolean = True
        ''' <summary>
        ''' Connect never reads ConnectTimeout or SqlExecutionModes: it answers at once without
        ''' waiting, and nothing is captured. In SMO, ConnectTimeout is the number of seconds to
        ''' wait for a connection, and CaptureSql records statements instead of running them.
        ''' </summary>
        Public Property ConnectTimeout As Integer = 15
        Public Property SqlExecutionModes As SqlExecutionModes = SqlExecutionModes.ExecuteSql
        Private _open As Boolean

        Public Sub Connect()
            If Not IsThisMachine(ServerInstance) Then
                Throw New ConnectionFailureException($"Failed to connect to server {ServerInstance}.",
                    New Exception("A network-related or instance-specific error occurred while establishing a connection to SQL Server. The server was not found or was not accessible."))
            End If
            If Not LoginSecure AndAlso Not LoginAccepted(Login, Password) Then
                Throw New ConnectionFailureException($"Failed to connect to server {ServerInstance}.",
                    New Exception($"Login failed for user '{Login}'."))
            End If
            _open = True
        End Sub

        Public Sub Disconnect()
            _open = False
        End Sub

        Public Sub ForceDisconnected()
            _open = False
        End Sub

        ''' <summary>The machine's name, alone or with an instance name, or one of the local aliases.</summary>
        Private Shared Function IsThisMachine(instance As String) As Boolean
            If String.IsNullOrWhiteSpace(instance) Then Return False
            Dim host = instance.Trim().Split("\"c)(0).Split(","c)(0).Trim()
            If host.StartsWith("tcp:", StringComparison.OrdinalIgnoreCase) Then host = host.Substring(4)
            Return {".", "(local)", "localhost", "127.0.0.1", Environment.MachineName}.Contains(host, StringComparer.OrdinalIgnoreCase)
        End Function

        Private Shared Function LoginAccepted(user As String, password As String) As Boolean
            If String.IsNullOrEmpty(user) Then Return False
            Dim logins = Environment.GetEnvironmentVariable(SqlServerLoginsSetting)
            If String.IsNullOrEmpty(logins) Then logins = System.Configuration.ConfigurationManager.AppSettings(SqlServerLoginsSetting)
            If String.IsNullOrEmpty(logins) Then Return False
            For Each entry In logins.Split(";"c)
                Dim pair = entry.Split({"="c}, 2)
                If pair.Length = 2 AndAlso String.Equals(pair(0).Trim(), user.Trim(), StringComparison.OrdinalIgnoreCase) AndAlso pair(1) = If(password, "") Then Return True
            Next
            Return False
        End Function

    End Class

    Public Class ConnectionFailureException
        Inherits Exception
        Public Sub New(message As String, innerException As Exception)
            MyBase.New(message, innerException)
        End Sub
    End Class

End Namespace
