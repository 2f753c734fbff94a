' Stand-in for DevExpress.Xpo.DB: the connection providers, schema classes and query results, all stored in SQLite files through Mono.Data.Sqlite.
Imports System.Data
Imports System.Data.Common
Imports System.Globalization
Imports System.IO
Imports Mono.Data.Sqlite

Namespace DevExpress.Xpo.DB

    Public Enum AutoCreateOption
        DatabaseAndSchema
        SchemaOnly
        None
        SchemaAlreadyExists
    End Enum

    Public Enum DBColumnType
        [Boolean]
        [Byte]
        [SByte]
        [Char]
        [Decimal]
        [Double]
        [Single]
        Int32
        UInt32
        Int16
        UInt16
        Int64
        UInt64
        [String]
        [DateTime]
        Guid
        TimeSpan
        ByteArray
        Unknown
    End Enum

    Public Enum SortingDirection
        Ascending
        Descending
    End Enum

    ''' <summary>
    ''' This stub declares only AutoCreateOption, while XPO's IDataStore also declares UpdateSchema,
    ''' SelectData and ModifyData.
    ''' </summary>
    Public Interface IDataStore
        ReadOnly Property AutoCreateOption As AutoCreateOption
    End Interface

    Public Interface ISqlDataStore
        Inherits IDataStore
        ReadOnly Property Connection As IDbConnection
    End Interface

    Public Class DBColumn
        Public Sub New()
        End Sub
        Public Sub New(name As String, isKey As Boolean, columnType As DBColumnType, size As Integer, isIdentity As Boolean)
            Me.Name = name
            Me.IsKey = isKey
            Me.ColumnType = columnType
            Me.Size = size
            Me.IsIdentity = isIdentity
        End Sub
        Public Property Name As String
        Public Property IsKey As Boolean
        Public Property IsIdentity As Boolean
        Public Property ColumnType As DBColumnType
        Public Property Size As Integer
        Public Property DbTypeName As String
        Public Property DbDefaultValue As String

        Public Shared Function GetColumnType(type As Type) As DBColumnType
            If type Is Nothing Then Return DBColumnType.Unknown
            type = If(Nullable.GetUnderlyingType(type), type)
            If type.IsEnum Then type = [Enum].GetUnderlyingType(type)
            Select Case Type.GetTypeCode(type)
                Case TypeCode.Boolean : Return DBColumnType.Boolean
                Case TypeCode.Byte : Return DBColumnType.Byte
                Case TypeCode.SByte : Return DBColumnType.SByte
                Case TypeCode.Char : Return DBColumnType.Char
                Case TypeCode.Decimal : Return DBColumnType.Decimal
                Case TypeCode.Double : Return DBColumnType.Double
                Case TypeCode.Single : Return DBColumnType.Single
                Case TypeCode.Int32 : Return DBColumnType.Int32
                Case TypeCode.UInt32 : Return DBColumnType.UInt32
                Case TypeCode.Int16 : Return DBColumnType.Int16
                Case TypeCode.UInt16 : Return DBColumnType.UInt16
                Case TypeCode.Int64 : Return DBColumnType.Int64
                Case TypeCode.UInt64 : Return DBColumnType.UInt64
                Case TypeCode.String : Return DBColumnType.String
                Case TypeCode.DateTime : Return DBColumnType.DateTime
            End Select
            If type Is GetType(Guid) Then Return DBColumnType.Guid
            If type Is GetType(TimeSpan) Then Return DBColumnType.TimeSpan
            If type Is GetType(Byte()) Then Return DBColumnType.ByteArray
            Return DBColumnType.Unknown
        End Function

        Public Shared Shadows Function [GetType](columnType As DBColumnType) As Type
            Select Case columnType
                Case DBColumnType.Boolean : Return GetType(Boolean)
                Case DBColumnType.Byte : Return GetType(Byte)
                Case DBColumnType.SByte : Return GetType(SByte)
                Case DBColumnType.Char : Return GetType(Char)
                Case DBColumnType.Decimal : Return GetType(Decimal)
                Case DBColumnType.Double : Return GetType(Double)
                Case DBColumnType.Single : Return GetType(Single)
                Case DBColumnType.Int32 : Return GetType(Integer)
                Case DBColumnType.UInt32 : Return GetType(UInteger)
                Case DBColumnType.Int16 : Return GetType(Short)
                Case DBColumnType.UInt16 : Return GetType(UShort)
                Case DBColumnType.Int64 : Return GetType(Long)
                Case DBColumnType.UInt64 : Return GetType(ULong)
                Case DBColumnType.String : Return GetType(String)
                Case DBColumnType.DateTime : Return GetType(DateTime)
                Case DBColumnType.Guid : Return GetType(Guid)
                Case DBColumnType.TimeSpan : Return GetType(TimeSpan)
                Case DBColumnType.ByteArray : Return GetType(Byte())
                Case Else : Return GetType(Object)
            End Select
        End Function
    End Class

    Public Class DBPrimaryKey
        Inherits DBTableMultiColumnGadget
        Public Sub New()
        End Sub
        Public Sub New(columns As IEnumerable(Of String))
            Me.Columns.AddRange(columns.ToArray())
        End Sub
    End Class

    Public Class DBTable
        Public Sub New()
        End Sub
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public Property Name As String
        Public ReadOnly Property Columns As New List(Of DBColumn)
        Public Property PrimaryKey As DBPrimaryKey
        Public Property IsView As Boolean
        Public Function GetColumn(columnName As String) As DBColumn
            Return Columns.FirstOrDefault(Function(c) String.Equals(c.Name, columnName, StringComparison.OrdinalIgnoreCase))
        End Function
        Public Sub AddColumn(column As DBColumn)
            Columns.Add(column)
        End Sub
        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

    ''' <summary>A named group of columns of one table (the primary key is one).</summary>
    Public Class DBTableMultiColumnGadget
        Public Sub New()
        End Sub
        Public Property Name As String
        Public ReadOnly Property Columns As New Specialized.StringCollection()
    End Class

    Public Class SelectStatementResultRow
        Public Sub New(values As Object())
            Me.Values = values
        End Sub
        Public ReadOnly Property Values As Object()
    End Class

    Public Class SelectStatementResult
        Public Sub New(rows As SelectStatementResultRow())
            Me.Rows = rows
        End Sub
        Public Sub New(rows As IEnumerable(Of Object()))
            Me.Rows = rows.Select(Function(r) New SelectStatementResultRow(r)).ToArray()
        End Sub
        Public ReadOnly Property Rows As SelectStatementResultRow()
    End Class

    Public Class SelectedData
        Public Sub New(ParamArray resultSet As SelectStatementResult())
            Me.ResultSet = resultSet
        End Sub
        Public ReadOnly Property ResultSet As SelectStatementResult()
    End Class

    Public Class QueryParameterCollection
        Inherits List(Of DevExpress.Data.Filtering.OperandValue)
        Public Sub New()
        End Sub
        Public Sub New(ParamArray parameters As DevExpress.Data.Filtering.OperandValue())
            AddRange(parameters)
        End Sub
    End Class

    ''' <summary>A provider over one SQLite file; the SQL Server, Access and SQLite providers all end here.</summary>
    Public Class ConnectionProviderSql
        Implements ISqlDataStore, IDisposable

        Friend ReadOnly Store As Helpers.SqliteStore
        Private ReadOnly _autoCreateOption As AutoCreateOption
        Private ReadOnly _connection As IDbConnection

        Friend Sub New(store As Helpers.SqliteStore, autoCreateOption As AutoCreateOption)
            Me.Store = store
            _autoCreateOption = autoCreateOption
            _connection = New Helpers.NamedConnection(store.Connection, Path.GetFileNameWithoutExtension(If(store.XmlFile, store.FilePath)))
        End Sub

        ''' <summary>
        ''' In this stub the passed connection is neither used nor kept. Only its connection string
        ''' is read, mapped to a SQLite file and opened through the shared store, whereas XPO's
        ''' provider works over the connection it is given.
        ''' </summary>
        Public Sub New(connection As IDbConnection, autoCreateOption As AutoCreateOption)
            Me.New(Helpers.SqliteStore.Open(Helpers.ConnectionStrings.SqliteFileOf(connection.ConnectionString), autoCreateOption), autoCreateOption)
        End Sub

        Public ReadOnly Property AutoCreateOption As AutoCreateOption Implements IDataStore.AutoCreateOption
            Get
                Return _autoCreateOption
            End Get
        End Property

        ''' <summary>
        ''' In this stub this returns a wrapper over the store's SQLite connection, not the
        ''' connection passed to the constructor as in XPO.
        ''' </summary>
        Public ReadOnly Property Connection As IDbConnection Implements ISqlDataStore.Connection
            Get
                Return _connection
            End Get
        End Property

        Public ReadOnly Property ConnectionString As String
            Get
                Return Store.Connection.ConnectionString
            End Get
        End Property

        Public Function GetStorageTablesList(includeViews As Boolean) As String()
            Return Store.TableNames(includeViews)
        End Function

        Public Function GetStorageTables(ParamArray tables As String()) As DBTable()
            Return tables.Select(Function(t) Store.ReadTable(t)).Where(Function(t) t IsNot Nothing).ToArray()
        End Function

        ''' <summary>
        ''' In this stub dontCreateIfFirstTableNotExist is ignored and every table goes to
        ''' EnsureTable, while XPO leaves the schema untouched when that flag is set and the first
        ''' table does not exist.
        ''' </summary>
        Public Sub UpdateSchema(dontCreateIfFirstTableNotExist As Boolean, ParamArray tables As DBTable())
            For Each t In tables
                Store.EnsureTable(t, _autoCreateOption)
            Next
        End Sub

        ''' <summary>
        ''' This body is empty in this stub, so the SQLite connection stays open and the store stays
        ''' cached after disposal, whereas XPO's provider releases its connection here.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class SQLiteConnectionProvider
        Inherits ConnectionProviderSql
        Public Const XpoProviderTypeString As String = "SQLite"
        Public Sub New(connection As IDbConnection, autoCreateOption As AutoCreateOption)
            MyBase.New(connection, autoCreateOption)
        End Sub
        Friend Sub New(store As Helpers.SqliteStore, autoCreateOption As AutoCreateOption)
            MyBase.New(store, autoCreateOption)
        End Sub
        Public Shared Function GetConnectionString(database As String) As String
            Return "XpoProvider=SQLite;Data Source=" & database
        End Function
        ''' <summary>Mono's SQLite has no encryption: the password is kept in the string and not applied.</summary>
        Public Shared Function GetConnectionString(database As String, password As String) As String
            Return GetConnectionString(database) & If(String.IsNullOrEmpty(password), "", ";Password=" & password)
        End Function
        Public Shared Shadows Function GetStorageTablesList(connectionString As String, includeViews As Boolean) As String()
            Return Helpers.SqliteStore.Open(Helpers.ConnectionStrings.SqliteFileOf(connectionString), AutoCreateOption.None).TableNames(includeViews)
        End Function
    End Class

    Public Class MSSqlConnectionProvider
        Inherits ConnectionProviderSql
        Public Const XpoProviderTypeString As String = "MSSqlServer"
        Public Sub New(connection As IDbConnection, autoCreateOption As AutoCreateOption)
            MyBase.New(connection, autoCreateOption)
        End Sub
        Friend Sub New(store As Helpers.SqliteStore, autoCreateOption As AutoCreateOption)
            MyBase.New(store, autoCreateOption)
        End Sub
        Public Shared Function GetConnectionString(server As String, database As String) As String
            Return String.Format("XpoProvider=MSSqlServer;data source={0};integrated security=SSPI;initial catalog={1}", server, database)
        End Function
        Public Shared Function GetConnectionString(server As String, userId As String, password As String, database As String) As String
            Return String.Format("XpoProvider=MSSqlServer;data source={0};user id={1};password={2};initial catalog={3};Persist Security Info=true", server, userId, password, database)
        End Function
        Public Shared Function GetConnectionStringWithAttachForLocalDB(localDBInstanceName As String, database As String, databaseFilePath As String) As String
            Return String.Format("XpoProvider=MSSqlServer;data source=(localdb)\{0};integrated security=SSPI;initial catalog={1};AttachDbFilename={2}", localDBInstanceName, database, databaseFilePath)
        End Function
    End Class

    Public Class AccessConnectionProvider
        Inherits ConnectionProviderSql
        Public Const XpoProviderTypeString As String = "MSAccess"
        Public Sub New(connection As IDbConnection, autoCreateOption As AutoCreateOption)
            MyBase.New(connection, autoCreateOption)
        End Sub
        Friend Sub New(store As Helpers.SqliteStore, autoCreateOption As AutoCreateOption)
            MyBase.New(store, autoCreateOption)
        End Sub
        Public Shared Function GetConnectionString(database As String) As String
            Return GetConnectionString(database, Nothing, Nothing)
        End Function
        Public Shared Function GetConnectionString(database As String, userId As String, password As String) As String
            Return String.Format("XpoProvider=MSAccess;Provider=Microsoft.Jet.OLEDB.4.0;Password={2};User ID={1};Data Source={0};Mode=Share Deny None", database, If(userId, "Admin"), password)
        End Function
        Public Shared Function GetConnectionStringACE(database As String, password As String) As String
            Return String.Format("XpoProvider=MSAccess;Provider=Microsoft.ACE.OLEDB.12.0;Password={1};User ID=Admin;Data Source={0};Mode=Share Deny None", database, password)
        End Function
    End Class

    ''' <summary>SQL Server LocalDB instances: here each instance is a folder beside the mapped SQLite files.</summary>
    Public Class MSSqlLocalDBApi
        Public Function GetInstances() As String()
            Dim root = Path.Combine(Helpers.ConnectionStrings.SqlServerFolder(), "localdb")
            If Not Directory.Exists(root) Then Return New String() {}
            Return Directory.GetDirectories(root).Select(Function(d) Path.GetFileName(d)).ToArray()
        End Function
        Public Sub CreateInstance(version As String, instanceName As String)
            Directory.CreateDirectory(Path.Combine(Helpers.ConnectionStrings.SqlServerFolder(), "localdb", instanceName))
        End Sub
        Public Sub StartInstance(instanceName As String)
            CreateInstance(Nothing, instanceName)
        End Sub
    End Class

End Namespace

Namespace DevExpress.Xpo.DB.Exceptions

    Public Class SqlExecutionErrorException
        Inherits Exception
        Public Sub New(sql As String, parameters As String, innerException As Exception)
            MyBase.New("Executing Sql '" & sql & "' with parameters '" & parameters & "' exception '" & innerException.Message & "'", innerException)
        End Sub
    End Class

    Public Class ConstraintViolationException
        Inherits SqlExecutionErrorException
        Public Sub New(sql As String, parameters As String, innerException As Exception)
            MyBase.New(sql, parameters, innerException)
        End Sub
    End Class

    Public Class LockingException
        Inherits Exception
        Public Sub New()
            MyBase.New("Cannot persist the object. It was modified or deleted (purged) by another application.")
        End Sub
    End Class

    Public Class SchemaCorrectionNeededException
        Inherits Exception
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(message As String, innerException As Exception)
            MyBase.New(message, innerException)
        End Sub
    End Class

    Public Class UnableToCreateDBObjectException
        Inherits Exception
        Public Sub New(message As String, innerException As Exception)
            MyBase.New(message, innerException)
        End Sub
    End Class

    Public Class UnableToOpenDatabaseException
        Inherits Exception
        Public Sub New(connectionString As String, innerException As Exception)
            MyBase.New("Unable to open database. Connection string: '" & connectionString & "'; Error: '" & If(innerException Is Nothing, "", innerException.Message) & "'", innerException)
        End Sub
    End Class

End Namespace

Namespace DevExpress.Xpo.DB.Helpers

    ''' <summary>Reads the connection strings the code builds and maps them to SQLite files.</summary>
    Public NotInheritable Class ConnectionStrings
        ''' <summary>Environment variable (or appSettings key) naming the folder where SQL Server databases live as SQLite files.</summary>
        Public Const SqlServerFolderSetting As String = "NORTAVAN_SQLSERVER_FOLDER"

        Public Shared Function SqlServerFolder() As String
            Dim folder = Environment.GetEnvironmentVariable(SqlServerFolderSetting)
            If String.IsNullOrEmpty(folder) Then
                Try
                    folder = System.Configuration.ConfigurationManager.AppSettings(SqlServerFolderSetting)
                Catch ex As System.Configuration.ConfigurationException
                    folder = Nothing
                End Try
            End If
            If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "NortaVan", "SqlServer")
            Return folder
        End Function

        Public Shared Function Parse(connectionString As String) As Dictionary(Of String, String)
            Dim result As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim builder As New DbConnectionStringBuilder()
            builder.ConnectionString = connectionString
            For Each key As String In builder.Keys
                result(key) = Convert.ToString(builder(key), CultureInfo.InvariantCulture)
            Next
            Return result
        End Function

        Private Shared Function Value(parts As Dictionary(Of String, String), ParamArray keys As String()) As String
            For Each k In keys
                Dim v As String = Nothing
                If parts.TryGetValue(k, v) AndAlso Not String.IsNullOrEmpty(v) Then Return v
            Next
            Return Nothing
        End Function

        Public Const XmlDataSetProvider As String = "XmlDataSet"

        Public Shared Function ProviderOf(connectionString As String) As String
            Dim parts = Parse(connectionString)
            Dim provider = Value(parts, "XpoProvider")
            If provider Is Nothing Then
                If Value(parts, "initial catalog", "database", "AttachDbFilename") IsNot Nothing Then Return MSSqlConnectionProvider.XpoProviderTypeString
                If Value(parts, "Provider") IsNot Nothing Then Return AccessConnectionProvider.XpoProviderTypeString
                If Value(parts, "Data Source") IsNot Nothing Then Return SQLiteConnectionProvider.XpoProviderTypeString
            End If
            Return provider
        End Function

        ''' <summary>The SQLite file a connection string stands for.</summary>
        Public Shared Function SqliteFileOf(connectionString As String) As String
            Dim parts = Parse(connectionString)
            Select Case ProviderOf(connectionString)
                Case MSSqlConnectionProvider.XpoProviderTypeString
                    Dim database = Value(parts, "initial catalog", "database")
                    If database Is Nothing Then database = Path.GetFileNameWithoutExtension(Value(parts, "AttachDbFilename"))
                    If database Is Nothing Then database = "master"
                    Dim folder = SqlServerFolder()
                    Directory.CreateDirectory(folder)
                    Return Path.Combine(folder, database.Trim("["c, "]"c) & ".sqlite")
                Case AccessConnectionProvider.XpoProviderTypeString
                    Return LocalPath(Path.ChangeExtension(LocalPath(Value(parts, "Data Source")), ".sqlite"))
                Case Else
                    Return LocalPath(Value(parts, "Data Source", "DataSource", "Uri"))
            End Select
        End Function

        ''' <summary>Windows paths the code writes ("dir\file") as this system's paths.</summary>
        Public Shared Function LocalPath(filePath As String) As String
            If filePath Is Nothing OrElse Path.DirectorySeparatorChar = "\"c Then Return filePath
            Return filePath.Replace("\"c, Path.DirectorySeparatorChar)
        End Function
    End Class

    ''' <summary>The store's SQLite connection, naming as its database the one the connection string gave (the SQLite file's name), where SQLite names it "main".</summary>
    Friend NotInheritable Class NamedConnection
        Implements IDbConnection
        Private ReadOnly _inner As SqliteConnection
        Private ReadOnly _database As String

        Friend Sub New(inner As SqliteConnection, database As String)
            _inner = inner
            _database = database
        End Sub

        Public ReadOnly Property Database As String Implements IDbConnection.Database
            Get
                Return _database
            End Get
        End Property

        Public Property ConnectionString As String Implements IDbConnection.ConnectionString
            Get
                Return _inner.ConnectionString
            End Get
            Set(value As String)
                _inner.ConnectionString = value
            End Set
        End Property

        Public ReadOnly Property ConnectionTimeout As Integer Implements IDbConnection.ConnectionTimeout
            Get
                Return _inner.ConnectionTimeout
            End Get
        End Property

        Public ReadOnly Property State As ConnectionState Implements IDbConnection.State
            Get
                Return _inner.State
            End Get
        End Property

        Public Function BeginTransaction() As IDbTransaction Implements IDbConnection.BeginTransaction
            Return _inner.BeginTransaction()
        End Function

        Public Function BeginTransaction(il As IsolationLevel) As IDbTransaction Implements IDbConnection.BeginTransaction
            Return _inner.BeginTransaction(il)
        End Function

        Public Sub ChangeDatabase(databaseName As String) Implements IDbConnection.ChangeDatabase
            _inner.ChangeDatabase(databaseName)
        End Sub

        Public Sub Close() Implements IDbConnection.Close
            _inner.Close()
        End Sub

        Public Function CreateCommand() As IDbCommand Implements IDbConnection.CreateCommand
            Return _inner.CreateCommand()
        End Function

        Public Sub Open() Implements IDbConnection.Open
            _inner.Open()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _inner.Dispose()
        End Sub
    End Class

    ''' <summary>One SQLite file: tables made from class metadata, rows read and written with parameters.</summary>
    Public Class SqliteStore
        Private Shared ReadOnly Stores As New Dictionary(Of String, SqliteStore)(StringComparer.Ordinal)
        Private Shared _functionsRegistered As Boolean
        Private ReadOnly _connection As SqliteConnection
        Private ReadOnly _columns As New Dictionary(Of String, HashSet(Of String))(StringComparer.OrdinalIgnoreCase)
        Private _transaction As SqliteTransaction
        Friend ReadOnly SyncRoot As New Object()

        Public ReadOnly Property FilePath As String

        Private Sub New(filePath As String)
            Me.FilePath = filePath
            _connection = New SqliteConnection("Data Source=" & filePath & ";Version=3;")
            _connection.Open()
        End Sub

        ''' <summary>The XML file of an XmlDataSet store: its tables live in memory and are written back after each commit.</summary>
        Public Property XmlFile As String

        ''' <summary>A store kept as an XML DataSet file (XpoProvider=XmlDataSet): read into memory, written on commit.</summary>
        Public Shared Function OpenXml(xmlFilePath As String, autoCreateOption As AutoCreateOption) As SqliteStore
            Dim full = Path.GetFullPath(xmlFilePath)
            SyncLock Stores
                Dim store As SqliteStore = Nothing
                If Stores.TryGetValue("xml:" & full, store) Then Return store
                If Not File.Exists(full) AndAlso autoCreateOption <> AutoCreateOption.DatabaseAndSchema Then
                    Throw New DevExpress.Xpo.DB.Exceptions.UnableToOpenDatabaseException("Data Source=" & full, New FileNotFoundException("The XML file does not exist.", full))
                End If
                store = New SqliteStore(":memory:") With {.XmlFile = full}
                If File.Exists(full) Then store.LoadXml()
                Stores("xml:" & full) = store
                Return store
            End SyncLock
        End Function

        Private Sub LoadXml()
            Dim data As New DataSet()
            data.ReadXml(XmlFile, XmlReadMode.ReadSchema)
            For Each t As DataTable In data.Tables
                Dim table As New DBTable(t.TableName)
                For Each c As DataColumn In t.Columns
                    table.Columns.Add(New DBColumn(c.ColumnName, False, DBColumn.GetColumnType(c.DataType), 0, False))
                Next
                EnsureTable(table, AutoCreateOption.DatabaseAndSchema)
                For Each r As DataRow In t.Rows
                    Dim names = t.Columns.Cast(Of DataColumn)().Select(Function(c) Quote(c.ColumnName))
                    Execute("INSERT INTO " & Quote(t.TableName) & " (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", Enumerable.Range(0, t.Columns.Count).Select(Function(i) "@p" & i.ToString(CultureInfo.InvariantCulture))) & ")", r.ItemArray.Select(Function(v) If(TypeOf v Is DBNull, Nothing, v)).ToList())
                Next
            Next
        End Sub

        Private Sub SaveXml()
            Dim data As New DataSet("XpoDataSet")
            For Each name In TableNames(False)
                Dim result = Query("SELECT * FROM " & Quote(name), Nothing)
                Dim t = data.Tables.Add(name)
                For i = 0 To result.Names.Length - 1
                    Dim column = i
                    Dim sample = result.Rows.Select(Function(r) r(column)).FirstOrDefault(Function(v) v IsNot Nothing)
                    t.Columns.Add(result.Names(i), If(sample Is Nothing, GetType(String), sample.GetType()))
                Next
                For Each r In result.Rows
                    t.Rows.Add(r.Select(Function(v) If(v, CObj(DBNull.Value))).ToArray())
                Next
            Next
            Dim dir = Path.GetDirectoryName(XmlFile)
            If Not String.IsNullOrEmpty(dir) Then Directory.CreateDirectory(dir)
            data.WriteXml(XmlFile, XmlWriteMode.WriteSchema)
        End Sub

        Public Shared Function Open(filePath As String, autoCreateOption As AutoCreateOption) As SqliteStore
            If String.IsNullOrEmpty(filePath) Then Throw New DevExpress.Xpo.DB.Exceptions.UnableToOpenDatabaseException("(no file)", Nothing)
            Dim full = Path.GetFullPath(filePath)
            SyncLock Stores
                If Not _functionsRegistered Then
                    SqliteFunction.RegisterFunction(GetType(GetDateFunction))
                    SqliteFunction.RegisterFunction(GetType(NewIdFunction))
                    SqliteFunction.RegisterFunction(GetType(LenFunction))
                    _functionsRegistered = True
                End If
                Dim store As SqliteStore = Nothing
                If Stores.TryGetValue(full, store) Then Return store
                If Not File.Exists(full) AndAlso autoCreateOption <> AutoCreateOption.DatabaseAndSchema Then
                    Throw New DevExpress.Xpo.DB.Exceptions.UnableToOpenDatabaseException("Data Source=" & full, New FileNotFoundException("The database file does not exist.", full))
                End If
                Try
                    Dim dir = Path.GetDirectoryName(full)
                    If Not String.IsNullOrEmpty(dir) Then Directory.CreateDirectory(dir)
                    store = New SqliteStore(full)
                Catch ex As Exception
                    Throw New DevExpress.Xpo.DB.Exceptions.UnableToOpenDatabaseException("Data Source=" & full, ex)
                End Try
                Stores(full) = store
                Return store
            End SyncLock
        End Function

        Public ReadOnly Property Connection As SqliteConnection
            Get
                Return _connection
            End Get
        End Property

        Public Shared Function Quote(name As String) As String
            Return """" & name.Replace("""", """""") & """"
        End Function

        ''' <summary>The SQLite column type for a stored .NET type (names Mono.Data.Sqlite reads back without parsing).</summary>
        Private Shared Function SqlType(column As DBColumn) As String
            Select Case column.ColumnType
                Case DBColumnType.Boolean, DBColumnType.Byte, DBColumnType.SByte, DBColumnType.Int16, DBColumnType.UInt16, DBColumnType.Int32, DBColumnType.UInt32, DBColumnType.Int64, DBColumnType.UInt64
                    Return "INTEGER " & column.ColumnType.ToString()
                Case DBColumnType.Decimal, DBColumnType.Double, DBColumnType.Single, DBColumnType.TimeSpan
                    Return "REAL " & column.ColumnType.ToString()
                Case DBColumnType.ByteArray
                    Return "BLOB"
                Case DBColumnType.String, DBColumnType.Char
                    Return If(column.Size > 0, "NVARCHAR(" & column.Size.ToString(CultureInfo.InvariantCulture) & ")", "TEXT")
                Case Else
                    Return "TEXT " & column.ColumnType.ToString()
            End Select
        End Function

        ''' <summary>A SQL Server column default written for SQLite: newid(), getdate() and ((0)) forms.</summary>
        Private Shared Function DefaultClause(column As DBColumn) As String
            Dim d = column.DbDefaultValue
            If String.IsNullOrEmpty(d) OrElse column.IsIdentity Then Return ""
            Dim lower = d.ToLowerInvariant()
            If lower.Contains("newid()") Then
                d = "(lower(hex(randomblob(4)) || '-' || hex(randomblob(2)) || '-' || hex(randomblob(2)) || '-' || hex(randomblob(2)) || '-' || hex(randomblob(6))))"
            ElseIf lower.Contains("getdate()") Then
                d = "(datetime('now','localtime'))"
            ElseIf Not d.StartsWith("(") Then
                d = "(" & d & ")"
            End If
            Return " DEFAULT " & d
        End Function

        Public Shared Function Literal(value As Object) As String
            Dim v = ToDb(value)
            If v Is Nothing Then Return "NULL"
            If TypeOf v Is String Then Return "'" & CStr(v).Replace("'", "''") & "'"
            If TypeOf v Is Double Then Return CDbl(v).ToString("R", CultureInfo.InvariantCulture)
            Return Convert.ToString(v, CultureInfo.InvariantCulture)
        End Function

        Private Function KnownColumns(table As String) As HashSet(Of String)
            Dim cols As HashSet(Of String) = Nothing
            If _columns.TryGetValue(table, cols) Then Return cols
            cols = New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            Using cmd = _connection.CreateCommand()
                cmd.CommandText = "PRAGMA table_info(" & Quote(table) & ")"
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        cols.Add(Convert.ToString(r.GetValue(1), CultureInfo.InvariantCulture))
                    End While
                End Using
            End Using
            If cols.Count = 0 Then Return cols
            _columns(table) = cols
            Return cols
        End Function

        Public Function TableExists(table As String) As Boolean
            SyncLock SyncRoot
                Return KnownColumns(table).Count > 0
            End SyncLock
        End Function

        ''' <summary>Creates the table, or adds the columns it lacks, as the option allows.</summary>
        Public Sub EnsureTable(table As DBTable, autoCreateOption As AutoCreateOption)
            If autoCreateOption = AutoCreateOption.SchemaAlreadyExists Then Return
            SyncLock SyncRoot
                Dim cols = KnownColumns(table.Name)
                Dim missing = table.Columns.Where(Function(c) Not cols.Contains(c.Name)).ToList()
                If missing.Count = 0 Then Return
                If autoCreateOption = AutoCreateOption.None Then
                    Throw New DevExpress.Xpo.DB.Exceptions.SchemaCorrectionNeededException("Table '" & table.Name & "' lacks the columns: " & String.Join(", ", missing.Select(Function(c) c.Name)))
                End If
                Try
                    If cols.Count = 0 Then
                        Dim defs As New List(Of String)
                        Dim keys = table.Columns.Where(Function(c) c.IsKey).ToList()
                        For Each c In table.Columns
                            If c.IsIdentity Then
                                defs.Add(Quote(c.Name) & " INTEGER PRIMARY KEY AUTOINCREMENT")
                            Else
                                defs.Add(Quote(c.Name) & " " & SqlType(c) & If(c.IsKey AndAlso keys.Count = 1, " PRIMARY KEY", "") & DefaultClause(c))
                            End If
                        Next
                        ' a key of several columns (a Structure's parts) is one table constraint
                        If keys.Count > 1 Then defs.Add("PRIMARY KEY (" & String.Join(", ", keys.Select(Function(c) Quote(c.Name))) & ")")
                        Execute("CREATE TABLE " & Quote(table.Name) & " (" & String.Join(", ", defs) & ")", Nothing)
                    Else
                        For Each c In missing
                            Execute("ALTER TABLE " & Quote(table.Name) & " ADD COLUMN " & Quote(c.Name) & " " & SqlType(c) & DefaultClause(c), Nothing)
                        Next
                    End If
                Catch ex As SqliteException
                    Throw New DevExpress.Xpo.DB.Exceptions.UnableToCreateDBObjectException("Cannot create table '" & table.Name & "'.", ex)
                End Try
                _columns.Remove(table.Name)
            End SyncLock
        End Sub

        Public Function TableNames(includeViews As Boolean) As String()
            Dim sql = "SELECT name FROM sqlite_master WHERE type = 'table'" & If(includeViews, " OR type = 'view'", "") & " ORDER BY name"
            Return Query(sql, Nothing).Rows.Select(Function(r) CStr(r(0))).Where(Function(n) Not n.StartsWith("sqlite_")).ToArray()
        End Function

        Public Function ReadTable(name As String) As DBTable
            Dim table As New DBTable(name)
            Dim rows = Query("PRAGMA table_info(" & Quote(name) & ")", Nothing).Rows
            If rows.Count = 0 Then Return Nothing
            Dim keys As New List(Of String)
            For Each r In rows
                Dim typeName = Convert.ToString(r(2), CultureInfo.InvariantCulture).ToUpperInvariant()
                Dim t = If(typeName.Contains("INT"), DBColumnType.Int64, If(typeName.Contains("REAL"), DBColumnType.Double, If(typeName.Contains("BLOB"), DBColumnType.ByteArray, DBColumnType.String)))
                Dim isKey = Convert.ToInt64(r(5), CultureInfo.InvariantCulture) > 0
                ' The column's own type, where the table was made here: its declared name ends with it ("TEXT Guid").
                Dim words = typeName.Split(" "c)
                Dim declared As DBColumnType
                If words.Length > 1 AndAlso [Enum].TryParse(words(words.Length - 1), True, declared) Then t = declared
                If isKey AndAlso typeName = "INTEGER" Then t = DBColumnType.Int32
                table.Columns.Add(New DBColumn(CStr(r(1)), isKey, t, 0, False))
                If isKey Then keys.Add(CStr(r(1)))
            Next
            If keys.Count > 0 Then table.PrimaryKey = New DBPrimaryKey(keys)
            Return table
        End Function

        Public Class QueryResult
            Public Names As String()
            Public Rows As New List(Of Object())
        End Class

        Private Function NewCommand(sql As String, parameters As IList(Of Object)) As SqliteCommand
            Dim cmd = _connection.CreateCommand()
            cmd.CommandText = sql
            If _transaction IsNot Nothing Then cmd.Transaction = _transaction
            If parameters IsNot Nothing Then
                For i = 0 To parameters.Count - 1
                    Dim p = cmd.CreateParameter()
                    p.ParameterName = "@p" & i.ToString(CultureInfo.InvariantCulture)
                    Dim v = ToDb(parameters(i))
                    p.Value = If(v, DBNull.Value)
                    cmd.Parameters.Add(p)
                Next
            End If
            Return cmd
        End Function

        Private Shared Function ParameterText(parameters As IList(Of Object)) As String
            If parameters Is Nothing Then Return ""
            Return String.Join(", ", parameters.Select(Function(p) Literal(p)))
        End Function

        Public Function Query(sql As String, parameters As IList(Of Object)) As QueryResult
            SyncLock SyncRoot
                Try
                    Using cmd = NewCommand(sql, parameters)
                        Using r = cmd.ExecuteReader()
                            Dim result As New QueryResult()
                            result.Names = Enumerable.Range(0, r.FieldCount).Select(Function(i) r.GetName(i)).ToArray()
                            While r.Read()
                                Dim values(r.FieldCount - 1) As Object
                                For i = 0 To r.FieldCount - 1
                                    Dim v = r.GetValue(i)
                                    values(i) = If(TypeOf v Is DBNull, Nothing, v)
                                Next
                                result.Rows.Add(values)
                            End While
                            Return result
                        End Using
                    End Using
                Catch ex As SqliteException
                    Throw New DevExpress.Xpo.DB.Exceptions.SqlExecutionErrorException(sql, ParameterText(parameters), ex)
                End Try
            End SyncLock
        End Function

        Public Function Execute(sql As String, parameters As IList(Of Object)) As Integer
            SyncLock SyncRoot
                Try
                    Using cmd = NewCommand(sql, parameters)
                        Return cmd.ExecuteNonQuery()
                    End Using
                Catch ex As SqliteException When ex.ErrorCode = SQLiteErrorCode.Constraint
                    Throw New DevExpress.Xpo.DB.Exceptions.ConstraintViolationException(sql, ParameterText(parameters), ex)
                Catch ex As SqliteException
                    Throw New DevExpress.Xpo.DB.Exceptions.SqlExecutionErrorException(sql, ParameterText(parameters), ex)
                End Try
            End SyncLock
        End Function

        Public Function Scalar(sql As String, parameters As IList(Of Object)) As Object
            Dim result = Query(sql, parameters)
            If result.Rows.Count = 0 OrElse result.Rows(0).Length = 0 Then Return Nothing
            Return result.Rows(0)(0)
        End Function

        Public Function LastInsertId() As Long
            Return CLng(Scalar("SELECT last_insert_rowid()", Nothing))
        End Function

        Public Sub BeginTransaction()
            SyncLock SyncRoot
                If _transaction Is Nothing Then _transaction = _connection.BeginTransaction()
            End SyncLock
        End Sub

        Public Sub CommitTransaction()
            SyncLock SyncRoot
                If _transaction IsNot Nothing Then _transaction.Commit()
                _transaction = Nothing
                If XmlFile IsNot Nothing Then SaveXml()
            End SyncLock
        End Sub

        Public Sub RollbackTransaction()
            SyncLock SyncRoot
                If _transaction IsNot Nothing Then _transaction.Rollback()
                _transaction = Nothing
            End SyncLock
        End Sub

        ''' <summary>T-SQL the code sends, written for SQLite: dbo. prefixes, N'' strings and isnull; getdate, newid and len are functions.</summary>
        Public Shared Function FromTSql(sql As String) As String
            If sql Is Nothing Then Return Nothing
            Dim result = Text.RegularExpressions.Regex.Replace(sql, "\b(dbo|\[dbo\])\.", "", Text.RegularExpressions.RegexOptions.IgnoreCase)
            result = Text.RegularExpressions.Regex.Replace(result, "(?<![A-Za-z0-9_'])N'", "'")
            ' isnull is an operator word in SQLite, so the function is written ifnull there
            result = Text.RegularExpressions.Regex.Replace(result, "\bisnull\s*\(", "ifnull(", Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' VARCHAR(MAX) and NVARCHAR(MAX) are plain text
            result = Text.RegularExpressions.Regex.Replace(result, "\bN?VARCHAR\s*\(\s*MAX\s*\)", "TEXT", Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' CONVERT(Date, x, style) keeps the day of x
            result = Text.RegularExpressions.Regex.Replace(result, "\bCONVERT\s*\(\s*Date\s*,\s*('[^']*'|[^,()]+?)\s*,\s*\d+\s*\)", "date($1)", Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' a date written in the current culture, as SQL Server reads it against a date column, in the stored form
            result = Text.RegularExpressions.Regex.Replace(result, "'(\d{1,2}[/.-]\d{1,2}[/.-]\d{4}[^']*)'",
                Function(m)
                    Dim value As Date
                    If Not Date.TryParse(m.Groups(1).Value, CultureInfo.CurrentCulture, DateTimeStyles.None, value) Then Return m.Value
                    Return "'" & value.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture) & "'"
                End Function)
            Return result
        End Function

        ''' <summary>A .NET value as SQLite stores it.</summary>
        Public Shared Function ToDb(value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            Select Case True
                Case TypeOf value Is Guid : Return DirectCast(value, Guid).ToString("D")
                Case TypeOf value Is DateTime : Return CDate(value).ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
                Case TypeOf value Is Decimal : Return CDbl(CDec(value))
                Case TypeOf value Is Single : Return CDbl(CSng(value))
                Case TypeOf value Is Boolean : Return If(CBool(value), 1L, 0L)
                Case TypeOf value Is [Enum] : Return Convert.ToInt64(value, CultureInfo.InvariantCulture)
                Case TypeOf value Is Char : Return CStr(value)
                Case TypeOf value Is TimeSpan : Return DirectCast(value, TimeSpan).TotalSeconds
                Case TypeOf value Is Byte() : Return value
                Case TypeOf value Is String : Return value
                Case TypeOf value Is Integer, TypeOf value Is Short, TypeOf value Is Byte, TypeOf value Is SByte, TypeOf value Is UShort, TypeOf value Is UInteger, TypeOf value Is ULong
                    Return Convert.ToInt64(value, CultureInfo.InvariantCulture)
                Case TypeOf value Is Long, TypeOf value Is Double : Return value
                Case TypeOf value Is DevExpress.Xpo.PersistentBase
                    Dim obj = DirectCast(value, DevExpress.Xpo.PersistentBase)
                    Dim key = obj.ClassInfo.KeyProperty
                    Return If(key Is Nothing, Nothing, ToDb(key.GetValue(obj)))
                Case Else : Return value.ToString()
            End Select
        End Function

        ''' <summary>Converts a stored or computed value to a member's type.</summary>
        Public Shared Function ConvertTo(value As Object, targetType As Type) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            If targetType Is Nothing OrElse targetType Is GetType(Object) OrElse targetType.IsInstanceOfType(value) Then Return value
            Dim t = If(Nullable.GetUnderlyingType(targetType), targetType)
            If t.IsInstanceOfType(value) Then Return value
            Dim inv = CultureInfo.InvariantCulture
            Try
                If t.IsEnum Then
                    If TypeOf value Is String Then Return [Enum].Parse(t, CStr(value), True)
                    Return [Enum].ToObject(t, Convert.ToInt64(value, inv))
                End If
                If t Is GetType(Guid) Then
                    If TypeOf value Is Byte() Then Return New Guid(DirectCast(value, Byte()))
                    Dim s = Convert.ToString(value, inv)
                    If s.Length = 0 Then Return Guid.Empty
                    Return Guid.Parse(s)
                End If
                If t Is GetType(String) Then
                    If TypeOf value Is Guid Then Return DirectCast(value, Guid).ToString("D")
                    If TypeOf value Is DateTime Then Return CDate(value).ToString(CultureInfo.CurrentCulture)
                    Return Convert.ToString(value, inv)
                End If
                If t Is GetType(DateTime) Then
                    If TypeOf value Is String Then
                        Dim s = CStr(value)
                        If s.Length = 0 Then Return Nothing
                        Return DateTime.Parse(s, inv, DateTimeStyles.AllowWhiteSpaces)
                    End If
                    If TypeOf value Is Double OrElse TypeOf value Is Long Then Return DateTime.FromOADate(Convert.ToDouble(value, inv))
                End If
                If t Is GetType(TimeSpan) Then
                    If TypeOf value Is String Then Return TimeSpan.Parse(CStr(value), inv)
                    Return TimeSpan.FromSeconds(Convert.ToDouble(value, inv))
                End If
                If t Is GetType(Boolean) Then
                    If TypeOf value Is String Then
                        Dim s = CStr(value).Trim()
                        If s = "1" Then Return True
                        If s = "0" OrElse s.Length = 0 Then Return False
                        Return Boolean.Parse(s)
                    End If
                    Return Convert.ToDouble(value, inv) <> 0
                End If
                If t Is GetType(Byte()) Then
                    If TypeOf value Is String Then Return Text.Encoding.UTF8.GetBytes(CStr(value))
                    Return value
                End If
                If TypeOf value Is Boolean AndAlso t.IsPrimitive Then value = If(CBool(value), 1, 0)
                If TypeOf value Is String AndAlso CStr(value).Trim().Length = 0 AndAlso (t.IsPrimitive OrElse t Is GetType(Decimal)) Then Return Activator.CreateInstance(t)
                If TypeOf value Is IConvertible AndAlso (t.IsPrimitive OrElse t Is GetType(Decimal)) Then
                    If t Is GetType(Decimal) AndAlso TypeOf value Is Double Then Return CDec(Math.Round(CDbl(value), 10))
                    If (t Is GetType(Integer) OrElse t Is GetType(Long) OrElse t Is GetType(Short)) AndAlso TypeOf value Is String Then
                        Return Convert.ChangeType(Decimal.Parse(CStr(value), NumberStyles.Float, inv), t, inv)
                    End If
                    Return Convert.ChangeType(value, t, inv)
                End If
            Catch ex As FormatException
                Throw New InvalidCastException("Cannot convert '" & Convert.ToString(value, inv) & "' to " & t.Name & ".", ex)
            End Try
            Return value
        End Function
    End Class

    <SqliteFunction(Name:="getdate", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Public Class GetDateFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(args As Object()) As Object
            Return DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
        End Function
    End Class

    <SqliteFunction(Name:="newid", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Public Class NewIdFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(args As Object()) As Object
            Return Guid.NewGuid().ToString("D")
        End Function
    End Class

    <SqliteFunction(Name:="len", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class LenFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(args As Object()) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull Then Return Nothing
            Return CLng(Convert.ToString(args(0), CultureInfo.InvariantCulture).TrimEnd().Length)
        End Function
    End Class

End Namespace
