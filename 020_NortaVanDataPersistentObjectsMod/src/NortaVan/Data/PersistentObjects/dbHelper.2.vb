' Sets up XPO data access and keeps application-wide defaults. ConnectionHelper builds a data
' layer from a connection string and the shared list of persistent types. It also turns the
' current profile into DevExpress connection parameters for the chosen database format. Defaults
' holds shared static state (profile, branch, device, user) and manages per-table default rows: a
' Defaults record keyed by table name stores the OID of the chosen row, SetAsDefault writes it,
' IsDefault and GetDefaultValue read it, and ApplyTableDefault seeds a row at the empty key when
' none exists. CurrentProfile must be assigned before ConnectionParameters is read, and
' dbHelper.Session must be ready before the user and default lookups run.
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.Metadata.Helpers
Imports DevExpress.Xpo.Generators
Imports DevExpress.Xpo.Helpers
Imports System.Reflection
Imports DevExpress.Utils.Extensions
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports DevExpress.Internal

Namespace Global.NortaVan.Data.PersistentObjects
Partial Public Class dbHelper

    Partial Public Class ConnectionHelper

        ''' <summary>
        ''' Loads the schema of persistentTypes into a fresh ReflectionDictionary, then wraps a
        ''' provider for the connection string in a data layer. With threadSafe set, the string is
        ''' first converted to a pooled-connection string and a ThreadSafeDataLayer is built; any
        ''' exception there is caught and Nothing is returned, so callers must check the result.
        ''' Otherwise a SimpleDataLayer is built, and failures, including no matching provider,
        ''' propagate to the caller.
        ''' </summary>
        Public Shared Function CreateDataLayer(ByVal ConnectionString As String,
            ByVal autoCreationOption As AutoCreateOption,
            ByVal threadSafe As Boolean) As IDataLayer
            Dim Result As IDataLayer = Nothing
            Dim MyDictionary As New ReflectionDictionary()
            MyDictionary.GetDataStoreSchema(persistentTypes)
            If threadSafe Then
                Try
                    Dim MSaccessProvider = XpoDefault.GetConnectionProvider(XpoDefault.GetConnectionPoolString(ConnectionString), autoCreationOption)
                    Result = New ThreadSafeDataLayer(MyDictionary, MSaccessProvider)
                Catch ex As Exception
                End Try
            Else


                Try
                    Dim MSaccessProvider = XpoDefault.GetConnectionProvider(ConnectionString, autoCreationOption)
                    Result = New SimpleDataLayer(MyDictionary, MSaccessProvider)
                Catch exJet As DevExpress.Xpo.Exceptions.CannotFindAppropriateConnectionProviderException
                    Throw exJet
                Catch ex As Exception
                    Throw ex
                End Try
            End If
            Return Result
        End Function
        ''' <summary>
        ''' Chooses the parameter type from the profile's provider and returns it as Object. None,
        ''' or a provider value with no matching case, gives Nothing. Reads Defaults.CurrentProfile
        ''' on each call, so a profile must be set first.
        ''' </summary>
        Public Shared ReadOnly Property ConnectionParameters As Object
            Get
                Dim Positive As Boolean = True
                Dim result As Object = Nothing
                Select Case Defaults.CurrentProfile.dbProvider
                    Case dbFormat.Access
                        ' Branches on whether the password is empty: for example, an Access
                        ' profile with no password makes IsNullOrEmpty True, which matches Case
                        ' Positive, so the file is opened with Password Nothing.
                        Select Case String.IsNullOrEmpty(Defaults.CurrentProfile.Password)
                            Case False
                                Dim DB = New DevExpress.DataAccess.ConnectionParameters.Access2007ConnectionParameters()
                                DB.FileName = Defaults.CurrentProfile.Database
                                DB.Password = Defaults.CurrentProfile.Password
                                result = DB
                            Case Positive
                                Dim DB = New DevExpress.DataAccess.ConnectionParameters.Access2007ConnectionParameters()
                                DB.FileName = Defaults.CurrentProfile.Database
                                DB.Password = Nothing
                                result = DB
                        End Select

                    Case dbFormat.SqlServer
                        ' Security True selects Windows authentication and leaves user name and
                        ' password unset; False uses SQL Server login with the profile's
                        ' credentials.
                        Select Case Defaults.CurrentProfile.Security
                            Case False
                                Dim DB = New DevExpress.DataAccess.ConnectionParameters.MsSqlConnectionParameters()
                                DB.ServerName = Defaults.CurrentProfile.ServerName
                                DB.DatabaseName = Defaults.CurrentProfile.Database
                                DB.UserName = Defaults.CurrentProfile.UserName
                                DB.Password = Defaults.CurrentProfile.Password
                                DB.AuthorizationType = DevExpress.DataAccess.ConnectionParameters.MsSqlAuthorizationType.SqlServer
                                result = DB
                            Case Positive
                                Dim DB = New DevExpress.DataAccess.ConnectionParameters.MsSqlConnectionParameters()
                                DB.ServerName = Defaults.CurrentProfile.ServerName
                                DB.DatabaseName = Defaults.CurrentProfile.Database
                                DB.AuthorizationType = DevExpress.DataAccess.ConnectionParameters.MsSqlAuthorizationType.Windows
                                result = DB
                        End Select

                    Case dbFormat.None
                        result = Nothing

                    Case dbFormat.Sqlite
                        ' Security decides here whether the profile password is applied to the
                        ' SQLite file; True opens it with no password.
                        Select Case Defaults.CurrentProfile.Security
                            Case False
                                Dim DB = New DevExpress.DataAccess.ConnectionParameters.SQLiteConnectionParameters()
                                DB.FileName = Defaults.CurrentProfile.Database
                                DB.Password = Defaults.CurrentProfile.Password
                                result = DB
                            Case Positive
                                Dim DB = New DevExpress.DataAccess.ConnectionParameters.SQLiteConnectionParameters()
                                DB.FileName = Defaults.CurrentProfile.Database
                                DB.Password = Nothing
                                result = DB
                        End Select
                End Select
                Return result
            End Get
        End Property
    End Class
    Partial Public Class Defaults
        ''' <summary>
        ''' Active connection profile, read by ConnectionParameters on every access.
        ''' </summary>
        Public Shared CurrentProfile As dbProfile
        Private Shared _CurrentBranch As Model.Branch
        Public Shared Property CurrentBranch As Model.Branch
            Get
                Return _CurrentBranch
            End Get
            Set(ByVal value As Model.Branch)
                _CurrentBranch = value
            End Set
        End Property
        Private Shared _CurrentDevice As Model.PC
        Public Shared Property CurrentDevice As Model.PC
            Get
                Return _CurrentDevice
            End Get
            Set(ByVal value As Model.PC)
                _CurrentDevice = value
            End Set
        End Property


        Private Shared RNG As Random = New Random()
        Private Shared Numerals As String = "0123456789"
        Private Shared Upper As String = "ABCDEFGHIJKLMNPQRSTUVWXYZYZ"
        Private Shared Lower As String = "abcdefghijkmnopqrstuvwxyzyz"

        Private Shared _CurrentUser As Model.User
        Public Shared Property CurrentUser As Model.User
            Get
                ' Loaded lazily: the User whose key is Guid.Empty is fetched through a new nested
                ' unit of work on dbHelper.Session. If none exists, the field stays Nothing and
                ' the lookup repeats on the next read.
                If Equals(_CurrentUser, Nothing) Then _CurrentUser = CType(CType(dbHelper.Session, Session).BeginNestedUnitOfWork().GetObjectByKey(GetType(Model.User), Guid.Empty), Model.User)
                Return _CurrentUser
            End Get
            Set(ByVal value As Model.User)
                _CurrentUser = value
            End Set
        End Property

        ''' <summary>
        ''' Reports whether the table already has its seed row, reloading from the database rather
        ''' than the cache. Guid keys are checked at Guid.Empty and Long keys at 0. Any other key
        ''' type returns False, so ApplyTableDefault goes on to create a row for it.
        ''' </summary>
        Private Shared Function DefaultExists(ByVal Info As DevExpress.Xpo.Metadata.XPClassInfo) As Boolean
            Dim key = Info.KeyProperty.MemberType
            If key = GetType(Guid) Then
                Return Not Equals(CType(dbHelper.Session, Session).GetObjectByKey(Info, Guid.Empty, True), Nothing)
            End If
            If key = GetType(Long) Then
                Return Not Equals(CType(dbHelper.Session, Session).GetObjectByKey(Info, 0, True), Nothing)
            End If
            Return False
        End Function

        Public Shared Sub ApplyTableDefault(Info As XPClassInfo)
            If DefaultExists(Info) Then Exit Sub
            Dim instance As Object
            Try
                ' Creates the persistent class by full name from this assembly, passing
                ' dbHelper.Session to its constructor. The type must therefore live in the
                ' executing assembly and expose a Session constructor.
                instance = Assembly.GetExecutingAssembly.CreateInstance(Info.FullName, False, BindingFlags.CreateInstance, Nothing, New Object() {dbHelper.Session}, Nothing, Nothing)

                ' Each persistent property gets the value from GetColumnDefault. A failure on one
                ' property is ignored, so the remaining ones are still filled before Save.
                For Each member As ReflectionPropertyInfo In Info.PersistentProperties
                    Try
                        If TypeOf member Is ReflectionPropertyInfo Then

                            Call instance.SetMemberValue(member.Name, GetColumnDefault(member))
                        End If
                    Catch ex As Exception
                    End Try
                Next
                Call instance.Save
            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Records Row as its table's default by storing Row's OID in the Defaults record keyed by
        ''' the row's table name. Row is late-bound, so it must expose Session, ClassInfo and an OID
        ''' member of type Guid.
        ''' </summary>
        Public Shared Function SetAsDefault(ByVal Row As Object) As Boolean
            Dim result = False
            Try
                Dim sess = CType(Row.Session, Session)
                Dim key = CStr(Row.ClassInfo.TableName)
                Dim TBL = CType(sess.GetObjectByKey(GetType(BaseObjects.Model.Defaults), key), BaseObjects.Model.Defaults)
                If Equals(TBL, Nothing) Then
                    ' No record yet: create one in a nested unit of work and commit that unit into
                    ' its parent session.
                    TBL = New BaseObjects.Model.Defaults(sess.BeginNestedUnitOfWork) With {.Table = key, .Value = CType(Row.GetMemberValue("OID"), Guid)}
                    TBL.Session.CommitTransaction()
                Else
                    ' Existing record: edit a nested copy and commit it, following the same
                    ' nested-unit pattern as creation.
                    Dim parentTBL = TBL.Session.BeginNestedUnitOfWork()
                    Dim t = parentTBL.GetNestedObject(TBL)
                    t.SetMemberValue("Value", Row.GetMemberValue("OID"))
                    CType(t.Session, NestedUnitOfWork).CommitChanges()
                    t = Nothing
                End If
            Catch ex As SchemaCorrectionNeededException
                ' A schema mismatch triggers a schema update on the shared session, and the
                ' default is not written on this call.
                CType(dbHelper.Session, Session).UpdateSchema(GetType(Defaults))
            Catch ex As Exception
                Throw ex
            End Try
            Return result
        End Function

        ''' <summary>
        ''' Resolves the class by name, then takes the table name from its Persistent attribute's
        ''' MapTo, or else from ClassInfo.TableName, and looks up the Defaults record under that
        ''' name. With a record, the object at its stored key is loaded. Without one, the object
        ''' keyed Guid.Empty is used, which is the seed row ApplyTableDefault creates for Guid-keyed
        ''' classes. The result is Nothing when neither exists.
        ''' </summary>
        Public Shared Function GetDefaultValue(ByVal [Session] As NestedUnitOfWork, ByVal Table As String) As XPCustomObject
            Dim result As XPCustomObject = Nothing
            Try
                Dim prop As DevExpress.Xpo.Metadata.XPClassInfo
                prop = dbHelper.ClassInfos(Table)
                Dim attrib As PersistentAttribute = CType(prop.FindAttributeInfo("PersistentAttribute"), PersistentAttribute)
                Dim tablename As String = Nothing
                If Not Equals(attrib, Nothing) Then
                    tablename = attrib.MapTo
                Else
                    tablename = prop.TableName
                End If

                Dim dflt As Object = CType([Session], Session).GetObjectByKey(Of BaseObjects.Model.Defaults)(tablename)
                If Not Equals(dflt, Nothing) Then
                    result = CType(CType([Session], Session).GetObjectByKey(prop, dflt.Value, True), XPCustomObject)
                Else
                    result = CType(CType([Session], Session).GetObjectByKey(prop, Guid.Empty, True), XPCustomObject)
                End If

            Catch ex As Exception

                Throw ex

            End Try
            Return result
        End Function
        ''' <summary>
        ''' Same lookup as the nested-unit overload, run directly on a plain Session.
        ''' </summary>
        Public Shared Function GetDefaultValue(ByVal [Session] As Session, ByVal Table As String) As XPCustomObject
            Dim result As XPCustomObject = Nothing
            Try
                Dim prop As DevExpress.Xpo.Metadata.XPClassInfo
                prop = dbHelper.ClassInfos(Table)
                Dim attrib As PersistentAttribute = CType(prop.FindAttributeInfo("PersistentAttribute"), PersistentAttribute)
                Dim tablename As String = Nothing
                If Not Equals(attrib, Nothing) Then
                    tablename = attrib.MapTo
                Else
                    tablename = prop.TableName
                End If

                Dim dflt As Object = [Session].GetObjectByKey(Of BaseObjects.Model.Defaults)(tablename)
                If Not Equals(dflt, Nothing) Then
                    result = CType([Session].GetObjectByKey(prop, dflt.Value, True), XPCustomObject)
                Else
                    result = CType([Session].GetObjectByKey(prop, Guid.Empty, True), XPCustomObject)
                End If

            Catch ex As Exception

                Throw ex

            End Try
            Return result
        End Function
        ''' <summary>
        ''' True only when a Defaults record exists for the row's table name and its Value equals
        ''' the row's OID; rows of a table without a record give False. Keys by ClassInfo.TableName,
        ''' as SetAsDefault does.
        ''' </summary>
        Public Shared Function IsDefault(ByVal Row As Object) As Boolean
            Dim result = False
            Try
                Dim sess = CType(Row.Session, Session)
                Dim key = CStr(Row.ClassInfo.TableName)
                Dim TBL = CType(sess.GetObjectByKey(GetType(BaseObjects.Model.Defaults), key), BaseObjects.Model.Defaults)
                If Not Equals(TBL, Nothing) Then
                    result = Equals(TBL.Value, Row.GetMemberValue("OID"))
                End If
            Catch ex As Exception
                Throw ex
            End Try
            Return result
        End Function

    End Class

End Class

End Namespace
