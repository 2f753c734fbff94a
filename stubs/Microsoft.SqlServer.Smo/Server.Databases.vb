' Stand-in for SMO's database list: the databases of this machine's server are the database files in
' Server.DataDirectory; master, model, msdb and tempdb count as system databases.
Namespace Microsoft.SqlServer.Management.Smo

    Partial Public Class Server

        Private ReadOnly _initFields As New Dictionary(Of Type, String())

        ''' <summary>The properties to fetch first for objects of that type; a file holds them all at once.</summary>
        Public Sub SetDefaultInitFields(typeObject As Type, ParamArray fields As String())
            _initFields(typeObject) = fields
        End Sub

    End Class

    Partial Public Class DatabaseCollection
        Implements IEnumerable(Of Database)

        Private Function Names() As List(Of String)
            If Not Directory.Exists(_server.DataDirectory) Then Return New List(Of String)
            Return Directory.GetFiles(_server.DataDirectory, "*.sqlite").Select(Function(f) Path.GetFileNameWithoutExtension(f)).OrderBy(Function(n) n, StringComparer.OrdinalIgnoreCase).ToList()
        End Function

        Public Function GetEnumerator() As IEnumerator(Of Database) Implements IEnumerable(Of Database).GetEnumerator
            Return Names().Select(Function(n) New Database(_server, n)).GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Partial Public Class Database

        Private Shared ReadOnly SystemDatabases As String() = {"master", "model", "msdb", "tempdb"}

        Public ReadOnly Property IsSystemObject As Boolean
            Get
                Return SystemDatabases.Contains(Name, StringComparer.OrdinalIgnoreCase)
            End Get
        End Property

        ''' <summary>True when the database file can be opened for reading.</summary>
        Public ReadOnly Property IsAccessible As Boolean
            Get
                Try
                    Using File.Open(Parent.DatabaseFile(Name), FileMode.Open, FileAccess.Read, FileShare.ReadWrite Or FileShare.Delete)
                    End Using
                    Return True
                Catch ex As IOException
                    Return False
                Catch ex As UnauthorizedAccessException
                    Return False
                End Try
            End Get
        End Property

        ''' <summary>As SMO shows a database: its name in brackets.</summary>
        Public Overrides Function ToString() As String
            Return "[" & Name & "]"
        End Function

    End Class

End Namespace
