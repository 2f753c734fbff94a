' Stand-in for SMO's Server: a SQL Server database is the local SQLite file named after it, in the
' folder that the setting NORTAVAN_SQLSERVER_FOLDER names (environment or appSettings), as the XPO
' stand-in keeps it.
Namespace Microsoft.SqlServer.Management.Smo

    Public Class Server

        Public Const SqlServerFolderSetting As String = "NORTAVAN_SQLSERVER_FOLDER"

        Public Sub New(connection As Common.ServerConnection)
            Me.ConnectionContext = connection
        End Sub

        Public ReadOnly Property ConnectionContext As Common.ServerConnection

        ''' <summary>The folder that holds the database files.</summary>
        Public ReadOnly Property DataDirectory As String
            Get
                Dim folder = Environment.GetEnvironmentVariable(SqlServerFolderSetting)
                If String.IsNullOrEmpty(folder) Then folder = System.Configuration.ConfigurationManager.AppSettings(SqlServerFolderSetting)
                If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "NortaVan", "SqlServer")
                Return folder
            End Get
        End Property

        Public ReadOnly Property BackupDirectory As String
            Get
                Dim folder = Path.Combine(DataDirectory, "Backup")
                Directory.CreateDirectory(folder)
                Return folder
            End Get
        End Property

        Public ReadOnly Property Databases As New DatabaseCollection(Me)

        Friend Function DatabaseFile(name As String) As String
            Return Path.Combine(DataDirectory, name.Trim("["c, "]"c) & ".sqlite")
        End Function

    End Class

    Public Class DatabaseCollection
        Private ReadOnly _server As Server

        Friend Sub New(server As Server)
            _server = server
        End Sub

        ''' <summary>The database of that name, or Nothing when there is no such database file.</summary>
        Default Public ReadOnly Property Item(name As String) As Database
            Get
                If Not File.Exists(_server.DatabaseFile(name)) Then Return Nothing
                Return New Database(_server, name)
            End Get
        End Property
    End Class

    Public Class Database
        Friend Sub New(server As Server, name As String)
            Me.Parent = server
            Me.Name = name
        End Sub

        Public ReadOnly Property Parent As Server
        Public ReadOnly Property Name As String
        Public ReadOnly Property DatabaseOptions As New DatabaseOptions
    End Class

    Public Class DatabaseOptions
        ''' <summary>A file copy keeps everything: always the full recovery model.</summary>
        Public ReadOnly Property RecoveryModel As RecoveryModel = RecoveryModel.Full
    End Class

    Public Enum RecoveryModel
        Simple = 3
        BulkLogged = 2
        Full = 1
    End Enum

    Public Class SmoException
        Inherits Exception
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace
