' Builds connection strings for the supported database providers, opens the shared XPO session and
' provides lookup helpers for the rest of the data layer. Both Connect overloads build an XPO data
' layer, optionally update the schema through a throwaway session first, and then hand the final
' data layer to ConnectionHelper.CreateSession, which replaces the shared _Session.
' ConnectionHelper reads Defaults.CurrentProfile rather than taking a parameter, so the profile
' must be stored there before a data layer is created. The remaining helpers use the shared
' Session for queries or turn enums, resources and types into OID/DES DataTables for display.
Imports NortaVan.Data.PersistentObjects.Model
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports DevExpress.Data
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Helpers
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Core.Resources
Imports NortaVan.Core.General


Namespace Global.NortaVan.Data.PersistentObjects

    Partial Public Class dbHelper
        ''' <summary>
        ''' Cache for VatTable, created on first access against whichever Session exists at that
        ''' moment.
        ''' </summary>
        Private Shared _VatTable As XPCollection(Of TaxRate)

        ''' <summary>
        ''' Maps the profile's provider to a connection string and returns an empty string for any
        ''' provider not handled below.
        ''' </summary>
        Public Shared Function GetConnectionString(Profile As dbProfile) As String
            Dim ConnectionString As String = ""

            Select Case Profile.dbProvider
                Case dbFormat.Access
                    ' A null or empty password is passed as Nothing, so the ACE string carries no
                    ' password at all.
                    Select Case String.IsNullOrEmpty(Profile.Password)
                        Case False
                            ConnectionString = DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionStringACE(Profile.Database, Profile.Password)

                        Case True
                            ConnectionString = DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionStringACE(Profile.Database, Nothing)

                    End Select
                Case dbFormat.SqlServer

                    Select Case Profile.Security
                        Case False
                            ' Security False uses the server/user/password overload. The database
                            ' name has its square brackets stripped, so "[Sales]" becomes "Sales".
                            ConnectionString = DevExpress.Xpo.DB.MSSqlConnectionProvider.GetConnectionString(Profile.ServerName, Profile.UserName, Profile.Password, Profile.Database.ToString.Replace("[", "").Replace("]", ""))
                        Case True
                            ConnectionString = DevExpress.Xpo.DB.MSSqlConnectionProvider.GetConnectionString(Profile.ServerName, Profile.Database.ToString.Replace("[", "").Replace("]", ""))
                    End Select
                    ' The application name is appended so the server can identify this client's
                    ' connections.
                    ConnectionString = String.Format("{0};Application Name={1};", ConnectionString, Application.ProductName)

                Case dbFormat.LocalDB
                    ' This branch reads Defaults.CurrentProfile rather than Profile. It creates
                    ' the named LocalDB instance if it is missing, then attaches
                    ' StartupPath\Data\<Database>.mdf.
                    Dim localDBApi As MSSqlLocalDBApi = New MSSqlLocalDBApi()
                    If Not localDBApi.GetInstances().Contains(Defaults.CurrentProfile.ServerName) Then
                        localDBApi.CreateInstance("11.0", Defaults.CurrentProfile.ServerName)
                    End If

                    Dim instanceName As String = String.Format("(localdb)\{0}", Defaults.CurrentProfile.ServerName)
                    Dim databaseName As String = Defaults.CurrentProfile.Database
                    Dim databaseFilePath As String = String.Format("{0}\Data\{1}.mdf", Application.StartupPath, Defaults.CurrentProfile.Database)

                    ConnectionString = MSSqlConnectionProvider.GetConnectionStringWithAttachForLocalDB(instanceName, databaseName, databaseFilePath)
                Case dbFormat.SQLite
                    Select Case Profile.Security
                        Case False
                            ' Security False passes the profile password to the SQLite provider,
                            ' while True uses the overload without a password.
                            ConnectionString = DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(Profile.Database, Profile.Password)
                        Case True
                            ConnectionString = DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(Profile.Database)
                    End Select



            End Select



            Return ConnectionString
        End Function

        Private Shared ReadOnly Property dbFormat As NortaVan.Core.General.dbFormat
            Get
                Return Defaults.CurrentProfile.dbProvider
            End Get
        End Property

        ''' <summary>
        ''' Falls back to the default LogMode value when no profile is set, so CreateSession can
        ''' still build a session.
        ''' </summary>
        Public Shared ReadOnly Property logMode As LogMode
            Get
                If Not Object.Equals(Defaults.CurrentProfile, Nothing) Then
                    Return Defaults.CurrentProfile.dbLogMode
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Returns True on success. Every catch rethrows, so a failure propagates as an exception
        ''' and False is never returned.
        ''' </summary>
        Public Shared Function Connect(Profile As dbProfile, Optional ByVal SkipChecks As Boolean = False) As Boolean
            Dim result As Boolean = False

            Try
                ' This must come first, because ConnectionHelper builds its connection string from
                ' Defaults.CurrentProfile.
                Defaults.CurrentProfile = Profile


                ' Disconnects and drops the previous shared session, so objects loaded through it
                ' no longer talk to the database.
                If Not _Session Is Nothing Then
                    _Session.Disconnect()
                    _Session = Nothing

                End If

                Dim datalayer As DevExpress.Xpo.IDataLayer

                ' The schema check runs only when the profile asks for it and the caller has not
                ' set SkipChecks. It uses a short-lived, non-thread-safe layer that is disposed
                ' before the real one is built.
                If Profile.CheckOnStartUp Then
                    If SkipChecks = False Then
                        Using tempDataLayer As DevExpress.Xpo.IDataLayer = ConnectionHelper.CreateDataLayer(AutoCreateOption.None, False)
                            If Not tempDataLayer Is Nothing Then
                                Using tempSession As New Session(tempDataLayer)
                                    ' Updates the schema for every type in XPLiteObjects,
                                    ' including any marked NonPersistent.
                                    tempSession.UpdateSchema(XPLiteObjects.Select(Function(i) i.Value).ToArray)
                                End Using
                            End If
                        End Using
                    End If
                End If

                ' The working data layer assumes the schema already exists and never creates
                ' tables. Its thread safety follows the profile.
                datalayer = ConnectionHelper.CreateDataLayer(AutoCreateOption.SchemaAlreadyExists, Profile.UseThreadSafe)
                ConnectionHelper.CreateSession(datalayer)

                ' Runs only after CreateSession, because default records are checked through the
                ' new session.
                Defaults.CheckForDefaults()
                result = True


            Catch esc As DevExpress.Xpo.DB.Exceptions.UnableToOpenDatabaseException
                Throw esc
            Catch escc As DevExpress.Xpo.DB.Exceptions.SchemaCorrectionNeededException
                Throw escc
            Catch smeh As DevExpress.Xpo.DB.Exceptions.UnableToCreateDBObjectException
                Throw smeh
            Catch ex As Exception
                Throw ex
            End Try

            Return result
        End Function


        ''' <summary>
        ''' Connects from a raw connection string instead of a profile. Defaults.CurrentProfile is
        ''' left unchanged, and the previous _Session is not disconnected here.
        ''' </summary>
        Public Shared Function Connect(Profile As dbFormat, ConnectionString As String, Optional ByVal UseThreadSafe As Boolean = False, Optional ByVal CheckForSchema As Boolean = False) As Boolean
            Dim result As Boolean = False
            ' Appends a fixed, quoted application name. For example, "Server=s;Database=d" becomes
            ' "Server=s;Database=d;Application Name='…';".
            Dim fullConnectionString As String = String.Format("{0};Application Name='{1}';", ConnectionString, "NortaVan")
            Try
                Dim createOption As DevExpress.Xpo.DB.AutoCreateOption

                Select Case CheckForSchema
                    Case False
                        createOption = DevExpress.Xpo.DB.AutoCreateOption.None
                    Case True
                        createOption = DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema
                End Select

                ' When CheckForSchema is set, the database and schema are created or updated on
                ' the raw string, without the appended application name, before the working layer
                ' opens.
                If CheckForSchema Then
                    Using tempDataLayer As DevExpress.Xpo.IDataLayer = ConnectionHelper.CreateDataLayer(ConnectionString, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema, False)
                        Using tempSession As New Session(tempDataLayer)
                            tempSession.UpdateSchema()
                        End Using
                    End Using
                End If

                ' The working layer, like the profile-based overload, assumes the schema already
                ' exists.
                Dim datalayer As DevExpress.Xpo.IDataLayer = ConnectionHelper.CreateDataLayer(fullConnectionString, AutoCreateOption.SchemaAlreadyExists, UseThreadSafe)
                ConnectionHelper.CreateSession(datalayer)

                DevExpress.Xpo.XpoDefault.Session = Nothing

                result = True
            Catch esc As DevExpress.Xpo.DB.Exceptions.UnableToOpenDatabaseException
                Throw esc
            Catch escc As DevExpress.Xpo.DB.Exceptions.SchemaCorrectionNeededException
                Throw escc
            Catch smeh As DevExpress.Xpo.DB.Exceptions.UnableToCreateDBObjectException
                Throw smeh
            Catch ex As Exception
                Throw ex
            End Try

            Return result
        End Function

        ''' <summary>
        ''' Chooses a placeholder value for a column, first by its upper-cased name and then by its
        ''' storage type. For example, "Oid" typed Guid gives Guid.Empty, and "Color" gives
        ''' "16777215", the ARGB of Color.Transparent as text.
        ''' </summary>
        Public Shared Function GetColumnDefault(Column As DevExpress.Xpo.Metadata.ReflectionPropertyInfo) As Object
            Dim Result As Object = Nothing


            Select Case Column.Name.ToUpper
                Case "OID"
                    ' An OID column of any type other than Guid or Long keeps Nothing.
                    Select Case Column.MemberType
                        Case GetType(Guid)
                            Result = Guid.Empty
                        Case GetType(Long)
                            Result = 0
                    End Select
                Case "COUNTER"
                    ' The suffixes keep the boxed types exact: 0L is a Long and 0S is a Short.
                    Result = 0L
                Case "CODE"
                    Result = "000"
                Case "DESCRIPTION"
                    Result = "-"
                Case "COLOR"
                    Result = System.Drawing.Color.Transparent.ToArgb().ToString
                Case "ICON"
                    Result = Nothing
                Case "SORT"
                    Result = 0S
                Case Else
                    ' Default Values
                    Select Case Column.StorageType
                        ' Among unnamed columns, only DateTime columns get a value (today's date);
                        ' everything else stays Nothing.
                        Case GetType(DateTime)
                            Result = Date.Today
                        Case Else
                            Result = Nothing
                    End Select
            End Select
            Return Result
        End Function


        '   Misc

        Public Shared ReadOnly Property MaxRecords As Boolean
            Get
                ' True as soon as any one count goes over its limit. For example, 1,000,001
                ' customers gives True even with no carpets or appointments. Each check runs a
                ' count query through the shared Session.
                Dim result As Boolean = False

                Dim custxp As New XPQuery(Of Model.Customer)(Session)
                Dim carpets As New XPQuery(Of Model.Carpet)(Session)
                Dim apptsxp As New XPQuery(Of Model.Appointment)(Session)

                If custxp.Count <= 1000000 AndAlso carpets.Count <= 500 AndAlso apptsxp.Count <= 200000 Then
                Else
                    result = True
                End If

                Return result
            End Get

        End Property


        ''' <summary>
        ''' Builds an untyped collection on the shared Session for any class info, including the
        ''' ones ClassInfosFromQuery creates.
        ''' </summary>
        Public Shared Function xpCollection(Infos As Metadata.XPClassInfo) As XPCollection
            Return New XPCollection(Session, Infos)
        End Function

        ''' <summary>
        ''' Produces an OID/DES lookup table with one row per enum value. Any value whose row cannot
        ''' be added is skipped silently, for example an alias that repeats an existing OID under
        ''' the primary key.
        ''' </summary>
        Public Shared Function EnumTable(myEnum As Type, Manager As System.Resources.ResourceManager, Optional ByVal UseID As Boolean = False, Optional ByVal ZeroBased As Boolean = False, Optional ByVal Prefix As String = Nothing) As DataTable
            '' This is used to in the DETAIL TABLES retrieve ENUM records
            '' with  UseID = True  we replace the Enum NAME with the respective integer value
            ''              False - we just show the Enum NAME value (e.g. maletype.Male)

            Dim table As DataTable = New DataTable
            ' OID is typed Object because, depending on the flags, it holds the enum value itself,
            ' its Integer or a two-digit string.
            table.Columns.Add("OID", GetType(Object))
            table.Columns.Add("DES", GetType(String))

            table.PrimaryKey = New DataColumn() {table.Columns("OID")}

            For Each enumValue In [Enum].GetValues(myEnum)
                Try

                    Select Case UseID
                        Case False
                            ' Looks up the description by the enum member name. A missing resource
                            ' gives a null DES, not a fallback.
                            table.Rows.Add(New Object() {enumValue, Manager.GetString(enumValue.ToString)})
                        Case True
                            Select Case ZeroBased
                                Case False

                                    Dim RESKey As String = enumValue.ToString

                                    If Not Prefix Is Nothing Then
                                        ' With a prefix, the resource key uses the two-digit
                                        ' value. For example, Prefix "Sex" and value 3 give the
                                        ' key "Sex_03".
                                        RESKey = String.Format("{0}_{1}", Prefix, CType(enumValue, Integer).ToString("00"))
                                    End If

                                    Dim OID As Object = enumValue
                                    Dim DES As String = Nothing
                                    Try
                                        DES = Manager.GetString(RESKey)
                                        ' A missing or failing resource lookup falls back to the
                                        ' member name, so every row in this branch has a
                                        ' description.
                                        If DES Is Nothing Then DES = enumValue.ToString
                                    Catch ex As Exception
                                        DES = enumValue.ToString
                                    End Try

                                    table.Rows.Add(New Object() {CType(enumValue, Integer), DES})

                                Case True

                                    ' In the ZeroBased branch the OID becomes text: value 3 is
                                    ' stored as "03", so it only matches string keys.
                                    table.Rows.Add(New Object() {CType(enumValue, Integer).ToString("00"), Manager.GetString(enumValue.ToString)})
                            End Select

                    End Select
                Catch ex As Exception

                End Try


            Next

            Return table
        End Function

        ''' <summary>
        ''' Lists types with a display name. The name is the second ";"-separated field of the
        ''' Tables resource named by the type's Persistent MapTo, or the list key when the type has
        ''' no Persistent attribute.
        ''' </summary>
        Public Shared Function TableNames(Types As List(Of KeyValuePair(Of String, Type))) As DataTable
            Dim table As DataTable = New DataTable
            table.Columns.Add("OID", GetType(Object))
            table.Columns.Add("DES", GetType(String))

            For Each Member As KeyValuePair(Of String, Type) In Types
                Dim Atribute As DevExpress.Xpo.PersistentAttribute = Member.Value.GetCustomAttribute(GetType(DevExpress.Xpo.PersistentAttribute), True)
                Dim Value As String = Nothing

                If Not Atribute Is Nothing Then Value = Tables.ResourceManager.GetString(Atribute.MapTo).Split(";")(1)
                If Value Is Nothing Then Value = Member.Key

                ' The OID is the type's full name, which is what callers get back to identify the
                ' chosen type.
                table.Rows.Add(New Object() {Member.Value.FullName, Value})
            Next
            ' The primary key is set after filling, so duplicate full names raise an error here
            ' rather than inside the loop.
            table.PrimaryKey = New DataColumn() {table.Columns(0)}

            Return table
        End Function


        ''' <summary>
        ''' Builds a non-persistent class info whose members mirror the columns returned by the
        ''' query's SQL, for use with xpCollection.
        ''' </summary>
        Public Shared Function ClassInfosFromQuery(Query As Model.Query) As DevExpress.Xpo.Metadata.XPClassInfo
            Dim TempInfos As DevExpress.Xpo.Metadata.XPClassInfo = Nothing

            If Object.Equals(TempInfos, Nothing) Then
                ' A fresh GUID in the name makes every call register a new class in the Session
                ' dictionary instead of clashing with an earlier one.
                Dim RandomName As String = String.Format("xpcustom_{0}", System.Guid.NewGuid.ToString)
                TempInfos = Session.Dictionary.CreateClass(RandomName, New System.Attribute() {New DevExpress.Xpo.NonPersistentAttribute()})
                TempInfos.AddAttribute(New DevExpress.Xpo.NonPersistentAttribute())
            End If

            ' Only the first result set of the metadata query is used.
            Dim [Structure] As DevExpress.Xpo.DB.SelectStatementResult = Session.ExecuteQueryWithMetadata(Query.QueryTxt).ResultSet(0)

            For Each row As DevExpress.Xpo.DB.SelectStatementResultRow In [Structure].Rows
                Try
                    ' Each row gives the column name in Values(0) and a type name in Values(2),
                    ' which is resolved under System; "Int32", for example, becomes System.Int32.
                    ' A row for which CreateMember throws is skipped, so that column is missing
                    ' from the class.
                    TempInfos.CreateMember(row.Values(0), System.Type.GetType(String.Format("System.{0}", row.Values(2))))
                Catch ex As Exception

                End Try


            Next


            Return TempInfos
        End Function

        ''' <summary>
        ''' Same as the Query overload, but it takes the SQL text directly.
        ''' </summary>
        Public Shared Function ClassInfosFromQuery(Query As String) As DevExpress.Xpo.Metadata.XPClassInfo
            Dim TempInfos As DevExpress.Xpo.Metadata.XPClassInfo = Nothing

            If Object.Equals(TempInfos, Nothing) Then
                Dim RandomName As String = String.Format("xpcustom_{0}", System.Guid.NewGuid.ToString)
                TempInfos = Session.Dictionary.CreateClass(RandomName, New System.Attribute() {New DevExpress.Xpo.NonPersistentAttribute()})
                TempInfos.AddAttribute(New DevExpress.Xpo.NonPersistentAttribute())
            End If

            Dim [Structure] As DevExpress.Xpo.DB.SelectStatementResult = Session.ExecuteQueryWithMetadata(Query).ResultSet(0)


            For Each row As DevExpress.Xpo.DB.SelectStatementResultRow In [Structure].Rows
                Try
                    TempInfos.CreateMember(row.Values(0), System.Type.GetType(String.Format("System.{0}", row.Values(2))))
                Catch ex As Exception

                End Try


            Next


            Return TempInfos
        End Function

        ''' <summary>
        ''' Creates the tax-rate collection lazily and keeps it for the process, bound to the
        ''' session that was current at first access.
        ''' </summary>
        Private Shared ReadOnly Property VatTable As XPCollection(Of TaxRate)
            Get
                If Object.Equals(_VatTable, Nothing) Then _VatTable = New XPCollection(Of TaxRate)(Session)
                Return _VatTable
            End Get
        End Property
        ''' <summary>
        ''' Picks a rate by tax status and whether Day falls before a fixed cutoff date. For
        ''' example, a Customer dated exactly on the cutoff fails "Is &lt;" and gets 0.24D. Withheld
        ''' and any unlisted status give 0.
        ''' </summary>
        Public Shared Function Vat(TaxStatus As TaxStatuses, Day As Date) As Decimal
            Dim Result As Decimal = 0D

            Select Case TaxStatus
                Case TaxStatuses.Employee, TaxStatuses.Customer
                    Select Case Day
                        Case Is < #6/1/2016#
                            Result = 0.23D
                        Case Else
                            Result = 0.24D
                    End Select
                Case TaxStatuses.OutOfTerritory
                    Select Case Day
                        Case Is < #6/1/2016#
                            ' The OutOfTerritory rates are 0.08D before the cutoff and 0.17D on or
                            ' after it.
                            Result = 0.08D
                        Case Else
                            Result = 0.17D
                    End Select
                Case TaxStatuses.Withheld
                    Result = 0D
                Case Else
                    Result = 0D
            End Select


            Return Result
        End Function

        Partial Public Class ConnectionHelper

            ''' <summary>
            ''' Reads the current profile rather than taking a parameter, which is why Connect
            ''' stores the profile in Defaults before any data layer is created.
            ''' </summary>
            Private Shared ReadOnly Property ConnectionString As String
                Get
                    Dim Result As String = Nothing

                    Select Case Defaults.CurrentProfile.dbProvider
                        Case dbFormat.Access
                            Select Case String.IsNullOrEmpty(Defaults.CurrentProfile.Password)
                                Case False
                                    Result = DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionStringACE(Defaults.CurrentProfile.Database, Defaults.CurrentProfile.Password)
                                Case True
                                    Result = DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionStringACE(Defaults.CurrentProfile.Database, Nothing)
                            End Select
                        Case dbFormat.SqlServer
                            ' For SQL Server, any exception is swallowed, leaving Result as
                            ' whatever it held when the failure happened, possibly Nothing.
                            Try
                                Select Case Defaults.CurrentProfile.Security
                                    Case False
                                        Result = DevExpress.Xpo.DB.MSSqlConnectionProvider.GetConnectionString(Defaults.CurrentProfile.ServerName, Defaults.CurrentProfile.UserName, Defaults.CurrentProfile.Password, Defaults.CurrentProfile.Database.ToString.Replace("[", "").Replace("]", ""))
                                    Case True
                                        Result = DevExpress.Xpo.DB.MSSqlConnectionProvider.GetConnectionString(Defaults.CurrentProfile.ServerName, Defaults.CurrentProfile.Database.ToString.Replace("[", "").Replace("]", ""))
                                End Select
                                ' Unlike GetConnectionString, this also appends Language=Greek to
                                ' the SQL Server string.
                                Result = String.Format("{0};Application Name={1};Language=Greek;", Result, Application.ProductName)
                            Catch ex As Exception

                            End Try
                        Case dbFormat.LocalDB
                            Dim localDBApi As MSSqlLocalDBApi = New MSSqlLocalDBApi()
                            If Not localDBApi.GetInstances().Contains(Defaults.CurrentProfile.ServerName) Then
                                localDBApi.CreateInstance("11.0", Defaults.CurrentProfile.ServerName)
                            End If

                            Dim instanceName As String = String.Format("(localdb)\{0}", Defaults.CurrentProfile.ServerName)
                            Dim databaseName As String = Defaults.CurrentProfile.Database
                            Dim databaseFilePath As String = String.Format("{0}\Data\{1}.mdf", Application.StartupPath, Defaults.CurrentProfile.Database)

                            Result = MSSqlConnectionProvider.GetConnectionStringWithAttachForLocalDB(instanceName, databaseName, databaseFilePath)
                        Case dbFormat.SQLite
                            Select Case Defaults.CurrentProfile.Security
                                Case False
                                    Result = DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(Defaults.CurrentProfile.Database, Defaults.CurrentProfile.Password)
                                Case True
                                    Result = DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(Defaults.CurrentProfile.Database)
                            End Select
                    End Select

                    Return Result
                End Get
            End Property

            Public Shared ReadOnly Property persistentTypes As Type()
                Get
                    ' Keeps the XPLiteObjects types that lack NonPersistentAttribute.
                    Return XPLiteObjects.Where(Function(o) Object.Equals(o.Value.GetCustomAttribute(GetType(DevExpress.Xpo.NonPersistentAttribute)), Nothing)).Select(Function(o) o.Value).ToArray
                End Get
            End Property

            ''' <summary>
            ''' Replaces the shared _Session with a new oSession on the given layer and also makes
            ''' that layer XPO's default data layer. It does not disconnect any previous session, so
            ''' Connect does that first.
            ''' </summary>
            Protected Friend Shared Sub CreateSession(Datalayer As DevExpress.Xpo.IDataLayer)
                Try
                    _Session = New oSession(Datalayer, logMode, True, False)
                    ' The units of work of NortaVan.Data.Controler.dbHelper open on this same data layer.
                    DevExpress.Xpo.XpoDefault.DataLayer = Datalayer
                    ' Modified properties are tracked and optimistic locking is used, so
                    ' concurrent edits are detected when changes are saved.
                    _Session.TrackPropertiesModifications = True
                    _Session.LockingOption = LockingOption.Optimistic
                    _Session.OptimisticLockingReadBehavior = OptimisticLockingReadBehavior.Default
                    ' The saving, drop-changes and schema-init handlers are attached to each new
                    ' session. They follow whichever session is current and are not carried over
                    ' from the old one.
                    AddHandler _Session.ObjectSaving, AddressOf NewUOW_ObjectSaving
                    AddHandler _Session.AfterDropChanges, AddressOf Session_AfterDropChanges
                    AddHandler _Session.SchemaInit, AddressOf Session_SchemaInit
                    ' Clears XPO's static default session, leaving _Session and the default data
                    ' layer as the shared entry points.
                    DevExpress.Xpo.XpoDefault.Session = Nothing
                Catch ex As Exception
                    Throw ex
                End Try
            End Sub

            ''' <summary>
            ''' Builds a data layer from the connection string of Defaults.CurrentProfile, so the
            ''' profile must already be set.
            ''' </summary>
            Public Shared Function CreateDataLayer(autoCreationOption As DevExpress.Xpo.DB.AutoCreateOption, threadSafe As Boolean) As DevExpress.Xpo.IDataLayer
                Return CreateDataLayer(ConnectionString, autoCreationOption, threadSafe)
            End Function

        End Class

    End Class
End Namespace
