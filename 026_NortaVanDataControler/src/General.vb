' Builds database connections for the profile held in dbHelper.Defaults.CurrentProfile, which may
' be Access, SQL Server, SQLite or LocalDB, and turns them into XPO data layers and units of work.
' ConnectionString and ConnectionParameters both branch on the profile's provider and Security
' flag: the first yields an XPO connection string, the second a DevExpress DataAccess parameter
' object. persistentTypes collects the XPO classes that CreateDataLayer and Connect register in a
' ReflectionDictionary. CheckOptimistickLocking adjusts that dictionary before a data layer is
' built from it. Connect installs the global XpoDefault.DataLayer, which CreateUnitOfWork later
' reads, so Connect has to run first.
Imports DevExpress.Xpo
Imports DevExpress.DataAccess.Sql
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects
Imports System.Reflection
Imports NortaVan.Core.General
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Helpers
Imports NortaVan.Core.Resources
Imports System.Data.SqlClient
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.Xpo.Exceptions
Imports System.ComponentModel
Imports System.Threading
Imports System.Windows
Imports System.Windows.Forms.ComboBox
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports DevExpress.XtraEditors
Imports System.Data.Common

Public Class ConnectionHelper
    ''' <summary>
    ''' Recomputed from the current profile on every read, so a profile change shows up at the next
    ''' call with no cache to reset.
    ''' </summary>
    Public Shared ReadOnly Property ConnectionString As String
        Get
            ' Used as a Case label so that the Boolean Security flag can be matched as True; Case
            ' False is handled separately.
            Dim _b As Boolean = True
            Dim _result As String = Nothing
            Select Case dbHelper.Defaults.CurrentProfile.dbProvider
                Case dbFormat.Access
                    ' The two branches cover every password value: a non-empty password is passed
                    ' on, and a null or empty one becomes Nothing.
                    If Not String.IsNullOrEmpty(dbHelper.Defaults.CurrentProfile.Password) Then
                        _result = AccessConnectionProvider.GetConnectionStringACE(dbHelper.Defaults.CurrentProfile.Database, dbHelper.Defaults.CurrentProfile.Password)
                    ElseIf String.IsNullOrEmpty(dbHelper.Defaults.CurrentProfile.Password) Then
                        _result = AccessConnectionProvider.GetConnectionStringACE(dbHelper.Defaults.CurrentProfile.Database, Nothing)
                    End If
                Case dbFormat.SqlServer
                    Try
                        ' Security False means SQL Server login with user name and password, and
                        ' True means Windows authentication with no credentials. Square brackets
                        ' are removed from the database name, so "[Shop]" becomes "Shop".
                        Select Case dbHelper.Defaults.CurrentProfile.Security
                            Case False
                                _result = MSSqlConnectionProvider.GetConnectionString(dbHelper.Defaults.CurrentProfile.ServerName,
                                                                                          dbHelper.Defaults.CurrentProfile.UserName,
                                                                                          dbHelper.Defaults.CurrentProfile.Password,
                                                                                          dbHelper.Defaults.CurrentProfile.Database.ToString.Replace("[", "").Replace("]", ""))
                            Case _b
                                _result = MSSqlConnectionProvider.GetConnectionString(dbHelper.Defaults.CurrentProfile.ServerName,
                                                                                          dbHelper.Defaults.CurrentProfile.Database.ToString.Replace("[", "").Replace("]", ""))

                        End Select
                        ' Appended to whichever base string was built: the application name, Greek
                        ' as the session language, no encryption and a 60-second connection
                        ' timeout. An exception in this block is caught, and the property then
                        ' returns whatever _result already held.
                        _result = $"{_result};Application Name={Application.ProductName};Language=Greek;Encrypt=False;TrustServerCertificate=False;Connection Timeout=60"
                    Catch ex As Exception

                    End Try

                Case dbFormat.SQLite
                    ' Security False passes the profile password to the SQLite file, and True
                    ' opens it without one.
                    Select Case dbHelper.Defaults.CurrentProfile.Security
                        Case False
                            _result = SQLiteConnectionProvider.GetConnectionString(dbHelper.Defaults.CurrentProfile.Database, dbHelper.Defaults.CurrentProfile.Password)
                        Case _b
                            _result = SQLiteConnectionProvider.GetConnectionString(dbHelper.Defaults.CurrentProfile.Database)
                    End Select
                Case dbFormat.LocalDB
                    Dim _MSSqlLocalDBApi = New MSSqlLocalDBApi()
                    ' Creates the named LocalDB instance with version "11.0" when it is missing,
                    ' so that the attach below has an instance to connect to.
                    If Not _MSSqlLocalDBApi.GetInstances().Contains(dbHelper.Defaults.CurrentProfile.ServerName) Then
                        _MSSqlLocalDBApi.CreateInstance("11.0", dbHelper.Defaults.CurrentProfile.ServerName)
                    End If
                    ' For example, ServerName "Inst" and Database "Shop" give the instance
                    ' "(localdb)\Inst" and attach the file Shop.mdf from the Data folder under the
                    ' startup path.
                    Dim _instancePipeName As String = $"(localdb)\{dbHelper.Defaults.CurrentProfile.ServerName}"
                    Dim _databaseName As String = dbHelper.Defaults.CurrentProfile.Database
                    Dim _databaseFileName As String = $"{Application.StartupPath}\Data\{dbHelper.Defaults.CurrentProfile.Database}.mdf"
                    _result = MSSqlConnectionProvider.GetConnectionStringWithAttachForLocalDB(_instancePipeName, _databaseName, _databaseFileName)
            End Select
            ' A provider value outside the four cases returns Nothing.
            Return _result
        End Get
    End Property
    Public Shared ReadOnly Property persistentTypes() As Type()
        Get
            ' Takes every type registered in dbHelper.XPLiteObjects and keeps only those without
            ' NonPersistentAttribute. This is the full set of classes given to the XPO
            ' dictionaries below.
            Dim _typesList As Type() = (From obj As KeyValuePair(Of String, Type) In dbHelper.XPLiteObjects.Where(Function(o) Object.Equals(o.Value.GetCustomAttribute(GetType(NonPersistentAttribute)), Nothing)) Select obj.Value).ToArray

            Return _typesList

        End Get
    End Property
    Public Shared Function CreateDataLayer(autoCreationOption As DevExpress.Xpo.DB.AutoCreateOption,
                                           threadSafe As Boolean) As IDataLayer
        ' Convenience overload that uses the current profile's connection string.
        Return CreateDataLayer(ConnectionString, autoCreationOption, threadSafe)
    End Function
    Public Shared Function CreateDataLayer(ConnectionString As String,
                                           autoCreationOption As DevExpress.Xpo.DB.AutoCreateOption,
                                           threadSafe As Boolean) As IDataLayer
        Dim _LiveDataLayer As IDataLayer = Nothing
        Dim _ReflectionDictionary As New ReflectionDictionary
        ' Builds the class metadata from persistentTypes, applying the NonPersistentAttribute
        ' filter again, so only persistent classes reach the data store schema.
        _ReflectionDictionary.GetDataStoreSchema(persistentTypes.Where(Function(x) Object.Equals(x.GetCustomAttribute(GetType(NonPersistentAttribute)), Nothing)).AsEnumerable)
        'Apply optimistick locking settings
        CheckOptimistickLocking(_ReflectionDictionary)
        If threadSafe Then
            Try
                ' The thread-safe branch wraps the connection string in a pooled connection
                ' string, so concurrent sessions can draw connections from the pool.
                Dim _dataStore As IDataStore = XpoDefault.GetConnectionProvider((XpoDefault.GetConnectionPoolString(ConnectionString)), autoCreationOption)
                _LiveDataLayer = New ThreadSafeDataLayer(_ReflectionDictionary, _dataStore)
                ' Only thread-safe layers get the schema trace handler. If anything in this branch
                ' throws, the exception is caught and the method returns Nothing.
                AddHandler _LiveDataLayer.SchemaInit, AddressOf Session_SchemaInit
            Catch ex As Exception

            End Try
        Else
            ' Unlike the thread-safe branch, failures here reach the caller, including the case
            ' where no XPO provider matches the connection string.
            Try
                Dim _dataStore As IDataStore = XpoDefault.GetConnectionProvider(ConnectionString, autoCreationOption)
                _LiveDataLayer = New SimpleDataLayer(_ReflectionDictionary, _dataStore)
            Catch x As CannotFindAppropriateConnectionProviderException
                Throw x
            Catch ex As Exception
                Throw ex
            End Try
        End If
        Return _LiveDataLayer
    End Function

    Private Shared ReadOnly Property UserName As String
        Get
            Return dbHelper.Defaults.UserName
        End Get
    End Property
    ''' <summary>
    ''' Builds an oUnitOfWork on the global XpoDefault.DataLayer and passes it the default user
    ''' name. Connect must have installed that layer beforehand.
    ''' </summary>
    Protected Friend Shared Function CreateUnitOfWork(log As LogMode,
                                                      Optional ApplyDefaults As Boolean = True,
                                                      Optional ImportMode As Boolean = False,
                                                         Optional LockingOptions As LockingOption = LockingOption.None,
                                                      Optional OptimisticLockingReadBehavior As OptimisticLockingReadBehavior = OptimisticLockingReadBehavior.Default) As oUnitOfWork

        Return New oUnitOfWork(XpoDefault.DataLayer,
                               log,
                               UserName,
                               ApplyDefaults,
                               ImportMode,
                               LockingOptions,
                               OptimisticLockingReadBehavior)
    End Function
    ''' <summary>
    ''' Traces schema creation to the debug output: the SQL text when a command with non-empty text
    ''' exists, and otherwise the name of the table being initialized.
    ''' </summary>
    Private Shared Sub Session_SchemaInit(sender As Object, e As SchemaInitEventArgs)
        ' CommandText.Length is converted to Boolean, so any non-zero length counts as True.
        If Not Object.Equals(e.Command, Nothing) AndAlso e.Command.CommandText.Length Then
            Debug.WriteLine(e.Command.CommandText)
        Else
            Debug.WriteLine(e.Table.TableName)
        End If
    End Sub
    ''' <summary>
    ''' Takes effect only when the profile enables optimistic locking, and only for classes whose
    ''' full name starts with the PersistentObjects.Model namespace. Attributes a class already
    ''' declares are kept; only missing ones are added.
    ''' </summary>
    Protected Friend Shared Sub CheckOptimistickLocking(Dictionary As ReflectionDictionary)
        If dbHelper.Defaults.CurrentProfile.dbOptimisticLocking Then
            For Each rc As ReflectionClassInfo In Dictionary.Classes
                If rc.FullName.StartsWith("NortaVan.Data.PersistentObjects.Model") Then
                    Try
                        '1. check for optimistick locking settings
                        Dim _ola As OptimisticLockingAttribute = (From a As Attribute In rc.Attributes Where TypeOf a Is OptimisticLockingAttribute Select a).FirstOrDefault
                        If Object.Equals(_ola, Nothing) Then
                            ' A missing locking attribute is added with LockAll, so every field of
                            ' the class is checked for concurrent changes.
                            _ola = New OptimisticLockingAttribute(True) With {.LockingKind = OptimisticLockingBehavior.LockAll}
                            rc.AddAttribute(_ola)
                        End If
                        '2. check for optimistick locking behavior
                        Dim _olrb As OptimisticLockingReadBehaviorAttribute = (From a As Attribute In rc.Attributes Where TypeOf a Is OptimisticLockingReadBehaviorAttribute Select a).FirstOrDefault
                        If Object.Equals(_olrb, Nothing) Then
                            ' The read behavior is set from the raw enum value 3 with the second
                            ' argument True, and only when the class declares none.
                            _olrb = New OptimisticLockingReadBehaviorAttribute(CType(3, OptimisticLockingReadBehavior), True)
                            rc.AddAttribute(_olrb)
                        End If
                    Catch ex As Exception
                    End Try
                End If
            Next rc
        End If
    End Sub
    ''' <summary>
    ''' Describes the same connection as ConnectionString, but as a DevExpress DataAccess parameter
    ''' object. Callers must cast it to the concrete type they expect.
    ''' </summary>
    Public Shared ReadOnly Property ConnectionParameters As Object
        Get
            Dim _b As Boolean = True
            Dim _result As Object = Nothing
            Select Case dbHelper.Defaults.CurrentProfile.dbProvider
                Case dbFormat.Access
                    If Not String.IsNullOrEmpty(dbHelper.Defaults.CurrentProfile.Password) Then
                        ' A non-empty profile password is set on the Access file parameters; an
                        ' empty or null one is set as Nothing.
                        Dim _AccessConnectionParameters As New DevExpress.DataAccess.ConnectionParameters.Access2007ConnectionParameters With {.FileName = dbHelper.Defaults.CurrentProfile.Database,
                                                                                                                                             .Password = dbHelper.Defaults.CurrentProfile.Password}
                        _result = _AccessConnectionParameters
                    ElseIf String.IsNullOrEmpty(dbHelper.Defaults.CurrentProfile.Password) Then
                        Dim _AccessConnectionParameters As New DevExpress.DataAccess.ConnectionParameters.Access2007ConnectionParameters With {.FileName = dbHelper.Defaults.CurrentProfile.Database,
                                                                                                                                             .Password = Nothing}
                        _result = _AccessConnectionParameters
                    End If
                Case dbFormat.SqlServer


                    Select Case dbHelper.Defaults.CurrentProfile.Security
                        Case False
                            ' SQL Server authentication with the profile credentials. The database
                            ' name is passed as stored, without the bracket stripping done in
                            ' ConnectionString.
                            Dim _AccessConnectionParameters As New DevExpress.DataAccess.ConnectionParameters.MsSqlConnectionParameters With {.ServerName = dbHelper.Defaults.CurrentProfile.ServerName,
                                                                                                                                             .DatabaseName = dbHelper.Defaults.CurrentProfile.Database,
                                                                                                                                             .UserName = dbHelper.Defaults.CurrentProfile.UserName,
                                                                                                                                             .Password = dbHelper.Defaults.CurrentProfile.Password,
                                                                                                                                             .AuthorizationType = DevExpress.DataAccess.ConnectionParameters.MsSqlAuthorizationType.SqlServer}
                            _result = _AccessConnectionParameters
                        Case _b
                            ' Windows authentication, so the user name and password are not set.
                            Dim _AccessConnectionParameters As New DevExpress.DataAccess.ConnectionParameters.MsSqlConnectionParameters With {.ServerName = dbHelper.Defaults.CurrentProfile.ServerName,
                                                                                                                                             .DatabaseName = dbHelper.Defaults.CurrentProfile.Database,
                                                                                                                                             .AuthorizationType = DevExpress.DataAccess.ConnectionParameters.MsSqlAuthorizationType.Windows}
                            _result = _AccessConnectionParameters
                    End Select
                Case dbFormat.LocalDB
                    ' LocalDB has no parameter object here, so callers receive Nothing for this
                    ' provider.
                    _result = Nothing
                Case dbFormat.SQLite
                    Select Case dbHelper.Defaults.CurrentProfile.Security
                        Case False
                            Dim _SQLiteConnectionParameters As New DevExpress.DataAccess.ConnectionParameters.SQLiteConnectionParameters With {.FileName = dbHelper.Defaults.CurrentProfile.Database,
                                                                                                                                             .Password = dbHelper.Defaults.CurrentProfile.Password}
                            _result = _SQLiteConnectionParameters
                        Case _b
                            Dim _SQLiteConnectionParameters As New DevExpress.DataAccess.ConnectionParameters.SQLiteConnectionParameters With {.FileName = dbHelper.Defaults.CurrentProfile.Database,
                                                                                                                                             .Password = Nothing}
                            _result = _SQLiteConnectionParameters
                    End Select
            End Select
            Return _result
        End Get
    End Property
    ''' <summary>
    ''' Replaces the global XPO data layer. With threadSafe, the dictionary is restricted to types
    ''' in the PersistentObjects.Model or BaseObjects.Model namespaces and is given the locking
    ''' settings. Without it, XPO builds a simple layer from the connection string alone, with no
    ''' dictionary and no locking changes.
    ''' </summary>
    Public Shared Sub Connect(autoCreationOption As DevExpress.Xpo.DB.AutoCreateOption, Optional threadSafe As Boolean = False)
        If threadSafe Then
            Dim dataStore As IDataStore = DevExpress.Xpo.XpoDefault.GetConnectionProvider(ConnectionString, autoCreationOption)
            Dim _ReflectionDictionary As New ReflectionDictionary
            _ReflectionDictionary.GetDataStoreSchema(persistentTypes.Where(Function(x) x.FullName.StartsWith("NortaVan.Data.PersistentObjects.Model") Or x.FullName.StartsWith("NortaVan.Data.BaseObjects.Model"))).AsEnumerable()
            CheckOptimistickLocking(_ReflectionDictionary)
            XpoDefault.DataLayer = New DevExpress.Xpo.ThreadSafeDataLayer(_ReflectionDictionary, dataStore)
        Else
            DevExpress.Xpo.XpoDefault.DataLayer = DevExpress.Xpo.XpoDefault.GetDataLayer(ConnectionString, autoCreationOption)
        End If
        ' Clears the default session so that sessions created later do not stay bound to the
        ' previous data layer.
        DevExpress.Xpo.XpoDefault.Session = Nothing
    End Sub
    Public Shared Function GetConnectionProvider(autoCreationOption As DevExpress.Xpo.DB.AutoCreateOption) As DevExpress.Xpo.DB.IDataStore
        Return DevExpress.Xpo.XpoDefault.GetConnectionProvider(ConnectionString, autoCreationOption)
    End Function
    ''' <summary>
    ''' Also returns, through the ByRef array, the objects that have to be disposed when the
    ''' connection is closed.
    ''' </summary>
    Public Shared Function GetConnectionProvider(autoCreationOption As DevExpress.Xpo.DB.AutoCreateOption, ByRef objectsToDisposeOnDisconnect() As IDisposable) As IDataStore
        Return DevExpress.Xpo.XpoDefault.GetConnectionProvider(ConnectionString, autoCreationOption, objectsToDisposeOnDisconnect)
    End Function
    ''' <summary>
    ''' Returns a new layer for the current profile without installing it as XpoDefault.DataLayer.
    ''' </summary>
    Public Shared Function GetDataLayer(autoCreationOption As DevExpress.Xpo.DB.AutoCreateOption) As IDataLayer
        Return DevExpress.Xpo.XpoDefault.GetDataLayer(ConnectionString, autoCreationOption)
    End Function
End Class
