' Stand-in for SMO's SmoApplication: the one SQL Server to be found is this machine, whose databases are the
' local database files (see Server.DataDirectory).
Namespace Microsoft.SqlServer.Management.Smo

    Public NotInheritable Class SmoApplication

        Private Sub New()
        End Sub

        ''' <summary>One row per server found: only this machine, local or not.</summary>
        Public Shared Function EnumAvailableSqlServers(localOnly As Boolean) As DataTable
            Dim table As New DataTable("SqlServers")
            table.Columns.Add("Name", GetType(String))
            table.Rows.Add(Environment.MachineName)
            Return table
        End Function

    End Class

End Namespace
