' Stand-in for the DevExpress XPO sessions, units of work, data layers and XpoDefault: an identity map over a SQLite store.
Imports System.ComponentModel
Imports System.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Xpo.Metadata

Namespace DevExpress.Xpo

    Public Class ObjectManipulationEventArgs
        Inherits EventArgs
        Public Sub New(session As Session, theObject As Object)
            Me.Session = session
            Me.Object = theObject
        End Sub
        Public ReadOnly Property Session As Session
        Public ReadOnly Property [Object] As Object
    End Class

    Public Class SessionManipulationEventArgs
        Inherits EventArgs
        Public Sub New(session As Session)
            Me.Session = session
        End Sub
        Public ReadOnly Property Session As Session
    End Class

    Public Class SchemaInitEventArgs
        Inherits EventArgs
        Public Sub New(command As IDbCommand, table As DBTable)
            Me.Command = command
            Me.Table = table
        End Sub
        Public ReadOnly Property Command As IDbCommand
        Public ReadOnly Property Table As DBTable
    End Class

    Public Delegate Sub ObjectManipulationEventHandler(sender As Object, e As ObjectManipulationEventArgs)
    Public Delegate Sub SessionManipulationEventHandler(sender As Object, e As SessionManipulationEventArgs)
    Public Delegate Sub SchemaInitEventHandler(sender As Object, e As SchemaInitEventArgs)
    Public Delegate Sub AsyncFindObjectCallback(result As Object, ex As Exception)
    Public Delegate Sub AsyncLoadObjectsCallback(result As ICollection(Of Object()), ex As Exception)

    ''' <summary>Joins a class dictionary to a store.</summary>
    Public Interface IDataLayer
        Inherits IDisposable
        ReadOnly Property Dictionary As XPDictionary
        ReadOnly Property Connection As IDbConnection
        ReadOnly Property AutoCreateOption As AutoCreateOption
        Event SchemaInit As SchemaInitEventHandler
    End Interface

    Public MustInherit Class BaseDataLayer
        Implements IDataLayer

        Private ReadOnly _dictionary As XPDictionary
        Private ReadOnly _ensured As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Public Event SchemaInit As SchemaInitEventHandler Implements IDataLayer.SchemaInit

        Protected Sub New(dictionary As XPDictionary, provider As IDataStore)
            _dictionary = If(dictionary, New ReflectionDictionary())
            Me.ConnectionProvider = DirectCast(provider, ConnectionProviderSql)
        End Sub

        Public ReadOnly Property ConnectionProvider As ConnectionProviderSql

        Friend ReadOnly Property Store As SqliteStore
            Get
                Return ConnectionProvider.Store
            End Get
        End Property

        Public ReadOnly Property Dictionary As XPDictionary Implements IDataLayer.Dictionary
            Get
                Return _dictionary
            End Get
        End Property

        Public ReadOnly Property Connection As IDbConnection Implements IDataLayer.Connection
            Get
                Return ConnectionProvider.Connection
            End Get
        End Property

        Public ReadOnly Property AutoCreateOption As AutoCreateOption Implements IDataLayer.AutoCreateOption
            Get
                Return ConnectionProvider.AutoCreateOption
            End Get
        End Property

        ''' <summary>Makes sure the class's table and columns are there, once per layer.</summary>
        Friend Sub EnsureClass(info As XPClassInfo, Optional force As Boolean = False)
            Dim table = info.Table
            SyncLock _ensured
                If Not force AndAlso _ensured.Contains(table.Name) Then Return
                If Not Store.TableExists(table.Name) Then RaiseEvent SchemaInit(Me, New SchemaInitEventArgs(Nothing, table))
                Store.EnsureTable(table, If(force, AutoCreateOption.DatabaseAndSchema, AutoCreateOption))
                _ensured.Add(table.Name)
            End SyncLock
        End Sub

        Public Sub UpdateSchema(dontCreateIfFirstTableNotExist As Boolean, ParamArray types As XPClassInfo())
            For Each t In types
                If t.IsPersistent Then EnsureClass(t, True)
            Next
        End Sub

        ''' <summary>
        ''' Dispose does nothing here, so the provider and anything handed over for disposal stay
        ''' open; XPO's data layers dispose the objects they were given when they are disposed.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class SimpleDataLayer
        Inherits BaseDataLayer
        Public Sub New(provider As IDataStore)
            MyBase.New(Nothing, provider)
        End Sub
        Public Sub New(dictionary As XPDictionary, provider As IDataStore)
            MyBase.New(dictionary, provider)
        End Sub
    End Class

    Public Class ThreadSafeDataLayer
        Inherits BaseDataLayer
        Public Sub New(dictionary As XPDictionary, provider As IDataStore)
            MyBase.New(dictionary, provider)
        End Sub
        ''' <summary>
        ''' The disposeOnDisconnect objects are dropped here, and this layer takes no locks beyond
        ''' those in EnsureClass; XPO's ThreadSafeDataLayer keeps those objects to dispose with the
        ''' layer.
        ''' </summary>
        Public Sub New(dictionary As XPDictionary, provider As IDataStore, ParamArray disposeOnDisconnect As IDisposable())
            MyBase.New(dictionary, provider)
        End Sub
    End Class

    ''' <summary>The process-wide defaults: the data layer and session used when none is given.</summary>
    Public NotInheritable Class XpoDefault
        Private Shared _session As Session
        Private Shared _dictionary As XPDictionary

        Public Shared Property DataLayer As IDataLayer

        ''' <summary>Used when no data layer is set: a SQLite file named after the program, in its folder.</summary>
        Public Shared Property ConnectionString As String = SQLiteConnectionProvider.GetConnectionString(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, If(Reflection.Assembly.GetEntryAssembly()?.GetName().Name, "NortaVan") & ".sqlite"))

        Public Shared Property Dictionary As XPDictionary
            Get
                If _dictionary Is Nothing Then _dictionary = New ReflectionDictionary()
                Return _dictionary
            End Get
            Set(value As XPDictionary)
                _dictionary = value
            End Set
        End Property

        Public Shared Property Session As Session
            Get
                If _session Is Nothing Then _session = New Session()
                Return _session
            End Get
            Set(value As Session)
                _session = value
            End Set
        End Property

        Public Shared Function GetConnectionProvider(connectionString As String, autoCreateOption As AutoCreateOption) As IDataStore
            Dim provider = ConnectionStrings.ProviderOf(connectionString)
            Dim file = ConnectionStrings.SqliteFileOf(connectionString)
            ' Every recognised provider, SQL Server and Access included, opens the SQLite file
            ' named in the connection string here; DevExpress XPO connects each provider to its
            ' own kind of database.
            Select Case provider
                Case MSSqlConnectionProvider.XpoProviderTypeString
                    Return New MSSqlConnectionProvider(SqliteStore.Open(file, autoCreateOption), autoCreateOption)
                Case AccessConnectionProvider.XpoProviderTypeString
                    Return New AccessConnectionProvider(SqliteStore.Open(file, autoCreateOption), autoCreateOption)
                Case SQLiteConnectionProvider.XpoProviderTypeString
                    Return New SQLiteConnectionProvider(SqliteStore.Open(file, autoCreateOption), autoCreateOption)
                Case ConnectionStrings.XmlDataSetProvider
                    Return New ConnectionProviderSql(SqliteStore.OpenXml(file, autoCreateOption), autoCreateOption)
            End Select
            Throw New DevExpress.Xpo.Exceptions.CannotFindAppropriateConnectionProviderException(connectionString)
        End Function

        Public Shared Function GetConnectionProvider(connectionString As String, autoCreateOption As AutoCreateOption, ByRef objectsToDisposeOnDisconnect As IDisposable()) As IDataStore
            Dim provider = GetConnectionProvider(connectionString, autoCreateOption)
            objectsToDisposeOnDisconnect = New IDisposable() {DirectCast(provider, IDisposable)}
            Return provider
        End Function

        Public Shared Function GetDataLayer(connectionString As String, autoCreateOption As AutoCreateOption) As IDataLayer
            Return New SimpleDataLayer(Dictionary, GetConnectionProvider(connectionString, autoCreateOption))
        End Function

        Public Shared Function GetDataLayer(connectionString As String, dictionary As XPDictionary, autoCreateOption As AutoCreateOption) As IDataLayer
            Return New SimpleDataLayer(dictionary, GetConnectionProvider(connectionString, autoCreateOption))
        End Function

        Public Shared Function GetDataLayer(provider As IDataStore, dictionary As XPDictionary) As IDataLayer
            Return New SimpleDataLayer(dictionary, provider)
        End Function

        ''' <summary>
        ''' The connection string comes back unchanged, so no pooling is set up; XPO's
        ''' GetConnectionPoolString returns a string with pool settings added.
        ''' </summary>
        Public Shared Function GetConnectionPoolString(connectionString As String) As String
            Return connectionString
        End Function

        ''' <summary>
        ''' poolSize is ignored here as well, and the string is returned as given.
        ''' </summary>
        Public Shared Function GetConnectionPoolString(connectionString As String, poolSize As Integer) As String
            Return connectionString
        End Function
    End Class

    Public Class TypesManager
        Public Sub EnsureIsTypedObjectValid()
        End Sub
    End Class

    ''' <summary>Loads, caches, saves and deletes persistent objects through a data layer.</summary>
    Public Class Session
        Inherits Component

        <ThreadStatic> Private Shared _loadDepth As Integer
        Private _dataLayer As IDataLayer
        Private ReadOnly _dictionary As XPDictionary
        Private ReadOnly _identity As New Dictionary(Of String, Dictionary(Of Object, PersistentBase))(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly _toSave As New List(Of PersistentBase)
        Private ReadOnly _toDelete As New List(Of PersistentBase)
        Private ReadOnly _new As New HashSet(Of PersistentBase)
        Private ReadOnly _deleted As New HashSet(Of PersistentBase)
        Private ReadOnly _parsed As New Dictionary(Of String, CriteriaOperator)
        Private _inTransaction As Boolean
        Private _connectionString As String

        Public Event ObjectSaving As ObjectManipulationEventHandler
        Public Event ObjectSaved As ObjectManipulationEventHandler
        Public Event ObjectDeleting As ObjectManipulationEventHandler
        Public Event ObjectDeleted As ObjectManipulationEventHandler
        Public Event ObjectLoaded As ObjectManipulationEventHandler
        Public Event AfterDropChanges As SessionManipulationEventHandler
        Public Event BeforeCommitTransaction As SessionManipulationEventHandler
        Public Event AfterCommitTransaction As SessionManipulationEventHandler
        Public Event SchemaInit As SchemaInitEventHandler

        Public Sub New()
            Me.New(CType(Nothing, IDataLayer))
        End Sub

        ''' <summary>
        ''' The disposeOnDisconnect objects are not kept here, so Disconnect disposes nothing; XPO's
        ''' Session disposes them when it disconnects.
        ''' </summary>
        Public Sub New(layer As IDataLayer, ParamArray disposeOnDisconnect As IDisposable())
            _dataLayer = layer
            _dictionary = If(layer IsNot Nothing, layer.Dictionary, XpoDefault.Dictionary)
            HookSchemaInit()
        End Sub

        Public Sub New(dictionary As XPDictionary)
            _dictionary = dictionary
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container?.Add(Me)
        End Sub

        Private Sub HookSchemaInit()
            If _dataLayer IsNot Nothing Then AddHandler _dataLayer.SchemaInit, Sub(s, e) RaiseEvent SchemaInit(Me, e)
        End Sub

        Public Shared ReadOnly Property DefaultSession As Session
            Get
                Return XpoDefault.Session
            End Get
        End Property

        Public ReadOnly Property Dictionary As XPDictionary
            Get
                Return _dictionary
            End Get
        End Property

        Public ReadOnly Property TypesManager As New TypesManager()

        Public Property AutoCreateOption As AutoCreateOption = AutoCreateOption.DatabaseAndSchema
        Public Property LockingOption As LockingOption = LockingOption.Optimistic
        Public Property OptimisticLockingReadBehavior As OptimisticLockingReadBehavior = OptimisticLockingReadBehavior.Default
        Public Property TrackPropertiesModifications As Boolean
        Public Property IdentityMapBehavior As Integer

        Public Overridable ReadOnly Property DataLayer As IDataLayer
            Get
                If _dataLayer Is Nothing Then
                    If XpoDefault.DataLayer Is Nothing Then
                        _dataLayer = XpoDefault.GetDataLayer(If(_connectionString, XpoDefault.ConnectionString), _dictionary, AutoCreateOption)
                    Else
                        _dataLayer = XpoDefault.DataLayer
                    End If
                    HookSchemaInit()
                End If
                Return _dataLayer
            End Get
        End Property

        Friend ReadOnly Property Layer As BaseDataLayer
            Get
                Return DirectCast(DataLayer, BaseDataLayer)
            End Get
        End Property

        Public Property ConnectionString As String
            Get
                If _connectionString Is Nothing AndAlso _dataLayer IsNot Nothing Then Return _dataLayer.Connection.ConnectionString
                Return _connectionString
            End Get
            Set(value As String)
                _connectionString = value
                _dataLayer = Nothing
                If Not String.IsNullOrEmpty(value) Then
                    _dataLayer = XpoDefault.GetDataLayer(value, _dictionary, AutoCreateOption)
                    HookSchemaInit()
                End If
            End Set
        End Property

        Public ReadOnly Property Connection As IDbConnection
            Get
                Return DataLayer.Connection
            End Get
        End Property

        Public ReadOnly Property IsConnected As Boolean
            Get
                Return _dataLayer IsNot Nothing
            End Get
        End Property

        Public Sub Connect()
            Dim unused = DataLayer
        End Sub

        Public Sub Disconnect()
            _dataLayer = Nothing
        End Sub

        Public Overridable ReadOnly Property InTransaction As Boolean
            Get
                Return _inTransaction
            End Get
        End Property

        Protected Overridable ReadOnly Property TracksChanges As Boolean
            Get
                Return _inTransaction
            End Get
        End Property

        Friend ReadOnly Property IsObjectConstructionForLoad As Boolean
            Get
                Return _loadDepth > 0
            End Get
        End Property

        Friend Function ParseCached(expression As String) As CriteriaOperator
            SyncLock _parsed
                Dim op As CriteriaOperator = Nothing
                If Not _parsed.TryGetValue(expression, op) Then
                    op = CriteriaOperator.Parse(expression)
                    _parsed(expression) = op
                End If
                Return op
            End SyncLock
        End Function

        ' ---- metadata

        Public Function GetClassInfo(theObject As Object) As XPClassInfo
            If TypeOf theObject Is Type Then Return _dictionary.GetClassInfo(DirectCast(theObject, Type))
            Return _dictionary.GetClassInfo(theObject)
        End Function

        Public Function GetClassInfo(classType As Type) As XPClassInfo
            Return _dictionary.GetClassInfo(classType)
        End Function

        Public Function GetClassInfo(Of T)() As XPClassInfo
            Return _dictionary.GetClassInfo(GetType(T))
        End Function

        Public Function GetClassInfo(assemblyName As String, className As String) As XPClassInfo
            Return _dictionary.GetClassInfo(assemblyName, className)
        End Function

        Public Sub UpdateSchema(ParamArray types As Type())
            Dim infos = If(types Is Nothing OrElse types.Length = 0, _dictionary.Classes.Cast(Of XPClassInfo)().ToArray(), types.Select(Function(t) _dictionary.GetClassInfo(t)).ToArray())
            Layer.UpdateSchema(False, infos)
        End Sub

        Public Sub UpdateSchema(ParamArray infos As XPClassInfo())
            Layer.UpdateSchema(False, infos)
        End Sub

        ''' <summary>
        ''' The flag is ignored here: the tables of every given class are created or updated,
        ''' whereas XPO creates nothing when the first class's table does not exist and the flag is
        ''' true.
        ''' </summary>
        Public Sub UpdateSchema(dontCreateIfFirstTableNotExist As Boolean, ParamArray types As Type())
            UpdateSchema(types)
        End Sub

        ''' <summary>
        ''' Does nothing here; XPO writes an XPObjectType record for each given type.
        ''' </summary>
        Public Sub CreateObjectTypeRecords(ParamArray types As Type())
        End Sub

        ' ---- identity map

        Private Function MapOf(info As XPClassInfo) As Dictionary(Of Object, PersistentBase)
            Dim name = info.TableName
            Dim map As Dictionary(Of Object, PersistentBase) = Nothing
            If Not _identity.TryGetValue(name, map) Then
                map = New Dictionary(Of Object, PersistentBase)
                _identity(name) = map
            End If
            Return map
        End Function

        Friend Shared Function NormalizeKey(info As XPClassInfo, key As Object) As Object
            If key Is Nothing Then Return Nothing
            Dim pb = TryCast(key, PersistentBase)
            If pb IsNot Nothing Then key = pb.ClassInfo.KeyProperty.GetValue(pb)
            Dim keyMember = info.KeyProperty
            If keyMember Is Nothing Then Return key
            Return SqliteStore.ConvertTo(key, keyMember.StorageType)
        End Function

        Friend Function KeyOf(obj As PersistentBase) As Object
            Dim k = obj.ClassInfo.KeyProperty
            If k Is Nothing Then Return Nothing
            Return NormalizeKey(obj.ClassInfo, k.GetValue(obj))
        End Function

        Friend Function FindInIdentityMap(info As XPClassInfo, key As Object) As PersistentBase
            Dim obj As PersistentBase = Nothing
            MapOf(info).TryGetValue(key, obj)
            Return obj
        End Function

        Friend Sub RegisterNewObject(obj As PersistentBase)
            _new.Add(obj)
            If TracksChanges OrElse TypeOf Me Is UnitOfWork Then AddToSave(obj)
        End Sub

        Private Sub AddToSave(obj As PersistentBase)
            If Not _toSave.Contains(obj) Then _toSave.Add(obj)
        End Sub

        Friend Sub MarkChanged(obj As PersistentBase)
            If TracksChanges OrElse TypeOf Me Is UnitOfWork Then AddToSave(obj)
        End Sub

        Public Function IsNewObject(theObject As Object) As Boolean
            Return TypeOf theObject Is PersistentBase AndAlso _new.Contains(DirectCast(theObject, PersistentBase))
        End Function

        Friend Function IsDeletedObject(obj As PersistentBase) As Boolean
            Return _deleted.Contains(obj)
        End Function

        Public Function IsObjectToSave(theObject As Object) As Boolean
            Return _toSave.Contains(TryCast(theObject, PersistentBase))
        End Function

        Public Function IsObjectToDelete(theObject As Object) As Boolean
            Return _toDelete.Contains(TryCast(theObject, PersistentBase))
        End Function

        Public Function GetObjectsToSave() As ICollection
            Return _toSave.Where(Function(o) Not _deleted.Contains(o)).ToList()
        End Function

        ''' <summary>
        ''' includeParent is ignored here, so a nested unit of work lists only its own pending
        ''' objects; in XPO, true adds those of the parent sessions.
        ''' </summary>
        Public Function GetObjectsToSave(includeParent As Boolean) As ICollection
            Return GetObjectsToSave()
        End Function

        Public Function GetObjectsToDelete() As ICollection
            Return _toDelete.ToList()
        End Function

        ''' <summary>
        ''' includeParent is ignored here too, so only this session's own pending deletions are
        ''' returned.
        ''' </summary>
        Public Function GetObjectsToDelete(includeParent As Boolean) As ICollection
            Return GetObjectsToDelete()
        End Function

        Public Sub DropIdentityMap()
            _identity.Clear()
        End Sub

        ' ---- loading

        ''' <summary>Builds an object from a stored row, or returns the one already in the identity map.</summary>
        Friend Function Materialize(info As XPClassInfo, names As String(), row As Object()) As PersistentBase
            Dim keyMember = info.KeyProperty
            Dim index As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            For i = 0 To names.Length - 1
                index(names(i)) = i
            Next
            Dim key As Object = Nothing
            Dim stored As Object = Nothing
            If keyMember IsNot Nothing AndAlso TryRowValue(keyMember, index, row, stored) Then key = NormalizeKey(info, stored)
            If key IsNot Nothing Then
                Dim existing = FindInIdentityMap(info, key)
                If existing IsNot Nothing Then Return existing
            End If
            Dim obj As PersistentBase
            _loadDepth += 1
            Try
                obj = DirectCast(info.CreateNewObject(Me), PersistentBase)
            Finally
                _loadDepth -= 1
            End Try
            If key IsNot Nothing Then MapOf(info)(key) = obj
            obj.SetLoading(True)
            Try
                obj.CallLoading()
                AssignRow(obj, index, row)
            Finally
                obj.SetLoading(False)
            End Try
            obj.OldValues.Clear()
            obj.CallLoaded()
            RaiseEvent ObjectLoaded(Me, New ObjectManipulationEventArgs(Me, obj))
            Return obj
        End Function

        Private Sub AssignRow(obj As PersistentBase, index As Dictionary(Of String, Integer), row As Object())
            For Each m As XPMemberInfo In obj.ClassInfo.PersistentProperties
                Dim stored As Object = Nothing
                If Not TryRowValue(m, index, row, stored) Then Continue For
                Dim value As Object
                Dim refInfo = m.ReferenceType
                If refInfo IsNot Nothing Then
                    value = If(stored Is Nothing, Nothing, GetObjectByKey(refInfo, stored))
                ElseIf m.Converter IsNot Nothing Then
                    value = m.Converter.ConvertFromStorageType(SqliteStore.ConvertTo(stored, m.Converter.StorageType))
                Else
                    value = SqliteStore.ConvertTo(stored, m.MemberType)
                End If
                If value Is Nothing AndAlso m.MemberType Is GetType(String) AndAlso stored IsNot Nothing Then value = String.Empty
                m.SetValue(obj, value)
            Next
        End Sub

        ''' <summary>A member's stored value in a row: its column's, or for a Structure the value made from its parts' columns.</summary>
        Private Shared Function TryRowValue(m As XPMemberInfo, index As Dictionary(Of String, Integer), row As Object(), ByRef stored As Object) As Boolean
            Dim parts = m.Parts
            If parts Is Nothing Then
                Dim i As Integer
                If Not index.TryGetValue(m.MappingField, i) Then Return False
                stored = row(i)
                Return True
            End If
            If Not parts.All(Function(c) index.ContainsKey(c.MappingField)) Then Return False
            stored = m.FromParts(parts.Select(Function(c) row(index(c.MappingField))))
            Return True
        End Function

        ''' <summary>"col = @pN" for each column of the key, numbered from the given parameter.</summary>
        Private Shared Function KeyCondition(info As XPClassInfo, firstParameter As Integer) As String
            Return String.Join(" AND ", info.KeyProperty.Columns.Select(Function(c, i) SqliteStore.Quote(c.MappingField) & " = @p" & (firstParameter + i).ToString()))
        End Function

        Private Function SelectSql(info As XPClassInfo, Optional byKey As Boolean = False) As String
            Dim sql = "SELECT * FROM " & SqliteStore.Quote(info.TableName)
            Dim conditions As New List(Of String)
            If info.DeferredDeletion Then conditions.Add(SqliteStore.Quote(XPServiceMemberInfo.GCRecordName) & " IS NULL")
            If byKey Then conditions.Add(KeyCondition(info, 0))
            If conditions.Count > 0 Then sql &= " WHERE " & String.Join(" AND ", conditions)
            Return sql
        End Function

        ''' <summary>All stored objects of a class (deleted ones left out).</summary>
        Protected Friend Overridable Function LoadAll(info As XPClassInfo) As List(Of PersistentBase)
            If Not info.IsPersistent Then Return New List(Of PersistentBase)
            Layer.EnsureClass(info)
            Dim result = Layer.Store.Query(SelectSql(info), Nothing)
            Return result.Rows.Select(Function(r) Materialize(info, result.Names, r)).Where(Function(o) Not _deleted.Contains(o)).ToList()
        End Function

        Protected Friend Overridable Function LoadByKey(info As XPClassInfo, key As Object) As PersistentBase
            If Not info.IsPersistent OrElse info.KeyProperty Is Nothing Then Return Nothing
            Layer.EnsureClass(info)
            Dim result = Layer.Store.Query(SelectSql(info, True), info.KeyProperty.PartValues(key))
            If result.Rows.Count = 0 Then Return Nothing
            Return Materialize(info, result.Names, result.Rows(0))
        End Function

        Public Function GetObjectByKey(classInfo As XPClassInfo, id As Object) As Object
            Return GetObjectByKey(classInfo, id, False)
        End Function

        Public Overridable Function GetObjectByKey(classInfo As XPClassInfo, id As Object, alwaysGoToDataStore As Boolean) As Object
            If id Is Nothing OrElse TypeOf id Is DBNull Then Return Nothing
            Dim key = NormalizeKey(classInfo, id)
            Dim existing = FindInIdentityMap(classInfo, key)
            If existing IsNot Nothing AndAlso Not alwaysGoToDataStore Then Return If(_deleted.Contains(existing), Nothing, existing)
            ' With alwaysGoToDataStore the row is queried again, but Materialize hands back an
            ' object already in the identity map as it stands. Its members therefore keep their
            ' in-memory values, while XPO refreshes them from the store.
            Dim obj = LoadByKey(classInfo, key)
            If obj IsNot Nothing AndAlso _deleted.Contains(obj) Then Return Nothing
            Return obj
        End Function

        Public Function GetObjectByKey(classType As Type, id As Object) As Object
            Return GetObjectByKey(GetClassInfo(classType), id, False)
        End Function

        Public Function GetObjectByKey(classType As Type, id As Object, alwaysGoToDataStore As Boolean) As Object
            Return GetObjectByKey(GetClassInfo(classType), id, alwaysGoToDataStore)
        End Function

        Public Function GetObjectByKey(Of T)(id As Object) As T
            Return CType(GetObjectByKey(GetClassInfo(GetType(T)), id, False), T)
        End Function

        Public Function GetObjectByKey(Of T)(id As Object, alwaysGoToDataStore As Boolean) As T
            Return CType(GetObjectByKey(GetClassInfo(GetType(T)), id, alwaysGoToDataStore), T)
        End Function

        ''' <summary>The objects of a class that fit the criteria, sorted; new and changed objects of this session count as they are now.</summary>
        Public Function GetObjects(classInfo As XPClassInfo, criteria As CriteriaOperator, sorting As SortingCollection, topSelectedRecords As Integer, selectDeleted As Boolean, force As Boolean) As ICollection
            ' selectDeleted and force are ignored. Objects that are deleted, whether in this
            ' session or in the store through GCRecord, are always left out; XPO returns them when
            ' selectDeleted is true.
            Return Select_(classInfo, criteria, sorting, topSelectedRecords)
        End Function

        Public Function GetObjects(classInfo As XPClassInfo, criteria As CriteriaOperator, sorting As SortingCollection, skipSelectedRecords As Integer, topSelectedRecords As Integer, selectDeleted As Boolean, force As Boolean) As ICollection
            ' selectDeleted and force are ignored here too, so deleted objects never appear among
            ' the results.
            Return Select_(classInfo, criteria, sorting, topSelectedRecords, skipSelectedRecords)
        End Function

        Public Function GetObjects(classInfo As XPClassInfo) As ICollection
            Return Select_(classInfo, Nothing, Nothing, 0)
        End Function

        Friend Function Select_(classInfo As XPClassInfo, criteria As CriteriaOperator, sorting As IEnumerable(Of SortProperty), top As Integer, Optional skip As Integer = 0) As List(Of Object)
            Dim all As List(Of PersistentBase) = LoadAll(classInfo)
            ' objects created in this session but not yet saved belong to the class too
            Dim loaded As New HashSet(Of PersistentBase)(all)
            all.AddRange(_new.Where(Function(o) o.ClassInfo.IsAssignableTo(classInfo) AndAlso Not _deleted.Contains(o) AndAlso Not loaded.Contains(o)).ToList())
            Dim evaluator As New CriteriaEvaluator(Me)
            Dim list = all.Where(Function(o) criteria Is Nothing OrElse evaluator.Fit(o, criteria)).Cast(Of Object)().ToList()
            list = SortObjects(list, sorting, evaluator)
            If skip > 0 Then list = list.Skip(skip).ToList()
            If top > 0 Then list = list.Take(top).ToList()
            Return list
        End Function

        Friend Shared Function SortObjects(list As List(Of Object), sorting As IEnumerable(Of SortProperty), evaluator As CriteriaEvaluator) As List(Of Object)
            If sorting Is Nothing OrElse Not sorting.Any() Then Return list
            Dim ordered As IOrderedEnumerable(Of Object) = Nothing
            For Each sp In sorting
                Dim prop = sp.Property
                Dim selector As Func(Of Object, Object) = Function(o) evaluator.Evaluate(o, prop)
                Dim comparer = CriteriaEvaluator.ValueComparer
                If ordered Is Nothing Then
                    ordered = If(sp.Direction = SortingDirection.Descending, list.OrderByDescending(selector, comparer), list.OrderBy(selector, comparer))
                Else
                    ordered = If(sp.Direction = SortingDirection.Descending, ordered.ThenByDescending(selector, comparer), ordered.ThenBy(selector, comparer))
                End If
            Next
            Return ordered.ToList()
        End Function

        Public Function FindObject(classInfo As XPClassInfo, criteria As CriteriaOperator) As Object
            Return Select_(classInfo, criteria, Nothing, 1).FirstOrDefault()
        End Function

        ''' <summary>
        ''' selectDeleted is ignored here, as in the other FindObject forms that take it, so a
        ''' deleted object is never found; XPO finds it when the flag is true.
        ''' </summary>
        Public Function FindObject(classInfo As XPClassInfo, criteria As CriteriaOperator, selectDeleted As Boolean) As Object
            Return FindObject(classInfo, criteria)
        End Function

        Public Function FindObject(classType As Type, criteria As CriteriaOperator) As Object
            Return FindObject(GetClassInfo(classType), criteria)
        End Function

        Public Function FindObject(classType As Type, criteria As CriteriaOperator, selectDeleted As Boolean) As Object
            Return FindObject(GetClassInfo(classType), criteria)
        End Function

        Public Function FindObject(Of T)(criteria As CriteriaOperator) As T
            Return CType(FindObject(GetClassInfo(GetType(T)), criteria), T)
        End Function

        Public Function FindObject(Of T)(criteria As CriteriaOperator, selectDeleted As Boolean) As T
            Return FindObject(Of T)(criteria)
        End Function

        ''' <summary>
        ''' The search runs at once on the calling thread, and the callback is invoked before this
        ''' returns; XPO's FindObjectAsync loads in the background and calls back later.
        ''' </summary>
        Public Function FindObjectAsync(classInfo As XPClassInfo, criteria As CriteriaOperator, callback As AsyncFindObjectCallback) As Boolean
            Try
                callback(FindObject(classInfo, criteria), Nothing)
            Catch ex As Exception
                callback(Nothing, ex)
            End Try
            Return True
        End Function

        ''' <summary>
        ''' The cancellation token is ignored and the search runs synchronously, so the task is
        ''' already complete when returned; XPO's version runs asynchronously.
        ''' </summary>
        Public Function FindObjectAsync(Of T)(criteria As CriteriaOperator, Optional cancellationToken As Threading.CancellationToken = Nothing) As Threading.Tasks.Task(Of T)
            Return Threading.Tasks.Task.FromResult(FindObject(Of T)(criteria))
        End Function

        ''' <summary>
        ''' Loads and calls the callback synchronously on the calling thread before returning True,
        ''' unlike XPO, which loads in the background.
        ''' </summary>
        Public Function GetObjectsAsync(classInfo As XPClassInfo, criteria As CriteriaOperator, sorting As SortingCollection, topSelectedRecords As Integer, selectDeleted As Boolean, force As Boolean, callback As AsyncLoadObjectsCallback) As Boolean
            Try
                Dim result = Select_(classInfo, criteria, sorting, topSelectedRecords)
                callback(New List(Of Object()) From {result.ToArray()}, Nothing)
            Catch ex As Exception
                callback(Nothing, ex)
            End Try
            Return True
        End Function

        Public Function Query(Of T)() As XPQuery(Of T)
            Return New XPQuery(Of T)(Me)
        End Function

        ''' <summary>Evaluates an expression over the objects that fit the criteria: Count(), Max([Number]), Sum([Value]).</summary>
        Public Function Evaluate(classInfo As XPClassInfo, expression As CriteriaOperator, criteria As CriteriaOperator) As Object
            Dim objects = Select_(classInfo, criteria, Nothing, 0)
            Return New CriteriaEvaluator(Me).EvaluateOver(objects, expression)
        End Function

        Public Function Evaluate(objectType As Type, expression As CriteriaOperator, criteria As CriteriaOperator) As Object
            Return Evaluate(GetClassInfo(objectType), expression, criteria)
        End Function

        Public Function Evaluate(Of T)(expression As CriteriaOperator, criteria As CriteriaOperator) As Object
            Return Evaluate(GetClassInfo(GetType(T)), expression, criteria)
        End Function

        Public Sub Reload(theObject As Object)
            Reload(theObject, False)
        End Sub

        Public Sub Reload(theObject As Object, forceAggregatesReload As Boolean)
            Dim obj = TryCast(theObject, PersistentBase)
            If obj Is Nothing OrElse _new.Contains(obj) Then Return
            ReloadFromSource(obj)
            obj.OldValues.Clear()
            obj.ForgetCollections()
            obj.RaiseReset()
        End Sub

        Protected Friend Overridable Sub ReloadFromSource(obj As PersistentBase)
            Dim info = obj.ClassInfo
            Dim result = Layer.Store.Query(SelectSql(info, True), info.KeyProperty.PartValues(KeyOf(obj)))
            If result.Rows.Count = 0 Then Return
            Dim index As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            For i = 0 To result.Names.Length - 1
                index(result.Names(i)) = i
            Next
            obj.SetLoading(True)
            Try
                AssignRow(obj, index, result.Rows(0))
            Finally
                obj.SetLoading(False)
            End Try
        End Sub

        ' ---- saving and deleting

        Public Overridable Sub Save(theObject As Object)
            Dim obj = TryCast(theObject, PersistentBase)
            If obj Is Nothing Then Return
            AddToSave(obj)
            If Not TracksChanges AndAlso Not TypeOf Me Is UnitOfWork Then Flush()
        End Sub

        Public Sub Save(objects As ICollection)
            For Each o In objects
                Save(o)
            Next
        End Sub

        Public Overridable Sub Delete(theObject As Object)
            Dim obj = TryCast(theObject, PersistentBase)
            If obj Is Nothing OrElse _deleted.Contains(obj) Then Return
            obj.CallDeleting()
            RaiseEvent ObjectDeleting(Me, New ObjectManipulationEventArgs(Me, obj))
            _deleted.Add(obj)
            _toSave.Remove(obj)
            ' aggregated parts go with their owner
            For Each m As XPMemberInfo In obj.ClassInfo.AssociationListProperties
                If m.IsAggregated Then
                    For Each child In DirectCast(m.GetValue(obj), IEnumerable).Cast(Of Object)().ToList()
                        Delete(child)
                    Next
                End If
            Next
            If _new.Contains(obj) Then
                _new.Remove(obj)
            Else
                _toDelete.Add(obj)
            End If
            If Not TracksChanges AndAlso Not TypeOf Me Is UnitOfWork Then Flush()
            obj.CallDeleted()
            RaiseEvent ObjectDeleted(Me, New ObjectManipulationEventArgs(Me, obj))
        End Sub

        Public Sub Delete(objects As ICollection)
            For Each o In objects.Cast(Of Object)().ToList()
                Delete(o)
            Next
        End Sub

        Public Overridable Sub BeginTransaction()
            _inTransaction = True
        End Sub

        Public Overridable Sub CommitTransaction()
            RaiseEvent BeforeCommitTransaction(Me, New SessionManipulationEventArgs(Me))
            Flush()
            _inTransaction = False
            RaiseEvent AfterCommitTransaction(Me, New SessionManipulationEventArgs(Me))
        End Sub

        Public Overridable Sub RollbackTransaction()
            ' changed objects take back the values they had; new ones are forgotten; deleted ones come back
            For Each obj In _toSave.ToList()
                If obj.OldValues.Count = 0 Then Continue For
                obj.SetLoading(True)
                Try
                    For Each kv In obj.OldValues.ToList()
                        Dim m = obj.ClassInfo.FindMember(kv.Key)
                        If m IsNot Nothing AndAlso Not m.IsReadOnly Then m.SetValue(obj, kv.Value) Else obj.CustomValues(kv.Key) = kv.Value
                    Next
                Finally
                    obj.SetLoading(False)
                End Try
                obj.OldValues.Clear()
                obj.RaiseReset()
            Next
            For Each obj In _toDelete
                _deleted.Remove(obj)
            Next
            For Each obj In _new
                _deleted.Add(obj)
            Next
            _new.Clear()
            _toSave.Clear()
            _toDelete.Clear()
            _inTransaction = False
        End Sub

        Public Sub DropChanges()
            RollbackTransaction()
            RaiseEvent AfterDropChanges(Me, New SessionManipulationEventArgs(Me))
        End Sub

        ''' <summary>Writes the pending saves and deletes in one store transaction.</summary>
        Protected Overridable Sub Flush()
            If _toSave.Count = 0 AndAlso _toDelete.Count = 0 Then Return
            Dim store = Layer.Store
            SyncLock store.SyncRoot
                store.BeginTransaction()
                Try
                    Dim done As New HashSet(Of PersistentBase)
                    For Each obj In _toSave.ToList()
                        FlushObject(obj, done)
                    Next
                    For Each obj In _toDelete.ToList()
                        DeleteRow(obj)
                    Next
                    store.CommitTransaction()
                Catch
                    store.RollbackTransaction()
                    Throw
                End Try
            End SyncLock
            For Each obj In _toSave.ToList()
                obj.OldValues.Clear()
                obj.CallSaved()
                RaiseEvent ObjectSaved(Me, New ObjectManipulationEventArgs(Me, obj))
            Next
            _toSave.Clear()
            _toDelete.Clear()
        End Sub

        Friend Function StoredValue(m As XPMemberInfo, obj As PersistentBase) As Object
            Dim value = m.GetValue(obj)
            If m.Converter IsNot Nothing Then value = m.Converter.ConvertToStorageType(value)
            Return SqliteStore.ToDb(value)
        End Function

        Private Sub FlushObject(obj As PersistentBase, done As HashSet(Of PersistentBase))
            If done.Contains(obj) OrElse _deleted.Contains(obj) Then Return
            done.Add(obj)
            Dim info = obj.ClassInfo
            If Not info.IsPersistent Then Return
            ' objects this one refers to get their keys first
            For Each m As XPMemberInfo In info.PersistentProperties
                If m.ReferenceType Is Nothing Then Continue For
                Dim target = TryCast(m.GetValue(obj), PersistentBase)
                If target IsNot Nothing AndAlso target.Session Is Me AndAlso _new.Contains(target) Then
                    If Not _toSave.Contains(target) Then _toSave.Add(target)
                    FlushObject(target, done)
                End If
            Next
            RaiseEvent ObjectSaving(Me, New ObjectManipulationEventArgs(Me, obj))
            obj.CallSaving()
            Layer.EnsureClass(info)
            Dim store = Layer.Store
            Dim keyMember = info.KeyProperty
            Dim lockMember = info.ServiceMember(XPServiceMemberInfo.LockFieldName)
            Dim table = SqliteStore.Quote(info.TableName)
            If _new.Contains(obj) Then
                If keyMember IsNot Nothing AndAlso keyMember.IsAutoGenerate AndAlso keyMember.MemberType Is GetType(Guid) AndAlso Guid.Empty.Equals(keyMember.GetValue(obj)) Then
                    keyMember.SetValue(obj, Guid.NewGuid())
                End If
                If lockMember IsNot Nothing Then lockMember.SetValue(obj, 0)
                Dim identity = keyMember IsNot Nothing AndAlso keyMember.IsIdentity AndAlso Convert.ToInt64(keyMember.GetValue(obj)) <= 0
                Dim columns As New List(Of String)
                Dim values As New List(Of Object)
                For Each m As XPMemberInfo In info.PersistentProperties
                    If identity AndAlso m Is keyMember Then Continue For
                    For Each c In m.Columns
                        If columns.Contains(c.MappingField, StringComparer.OrdinalIgnoreCase) Then Continue For
                        columns.Add(c.MappingField)
                        values.Add(StoredValue(c, obj))
                    Next
                Next
                Dim sql = "INSERT INTO " & table & " (" & String.Join(", ", columns.Select(Function(c) SqliteStore.Quote(c))) & ") VALUES (" &
                    String.Join(", ", Enumerable.Range(0, values.Count).Select(Function(i) "@p" & i.ToString())) & ")"
                If columns.Count = 0 Then sql = "INSERT INTO " & table & " DEFAULT VALUES"
                store.Execute(sql, values)
                If identity Then keyMember.SetValue(obj, store.LastInsertId())
                _new.Remove(obj)
                If keyMember IsNot Nothing Then MapOf(info)(KeyOf(obj)) = obj
            Else
                Dim sets As New List(Of String)
                Dim values As New List(Of Object)
                Dim oldLock As Object = Nothing
                If lockMember IsNot Nothing Then
                    oldLock = lockMember.GetValue(obj)
                    lockMember.SetValue(obj, If(oldLock Is Nothing, 0, CInt(oldLock) + 1))
                End If
                For Each m As XPMemberInfo In info.PersistentProperties
                    If m Is keyMember Then Continue For
                    For Each c In m.Columns
                        If sets.Any(Function(s) s.StartsWith(SqliteStore.Quote(c.MappingField) & " ", StringComparison.OrdinalIgnoreCase)) Then Continue For
                        sets.Add(SqliteStore.Quote(c.MappingField) & " = @p" & values.Count.ToString())
                        values.Add(StoredValue(c, obj))
                    Next
                Next
                If sets.Count = 0 OrElse keyMember Is Nothing Then Return
                Dim sql = "UPDATE " & table & " SET " & String.Join(", ", sets) & " WHERE " & KeyCondition(info, values.Count)
                values.AddRange(keyMember.PartValues(KeyOf(obj)).Select(Function(v) SqliteStore.ToDb(v)))
                If lockMember IsNot Nothing AndAlso LockingOption = LockingOption.Optimistic Then
                    If oldLock Is Nothing Then
                        sql &= " AND " & SqliteStore.Quote(lockMember.MappingField) & " IS NULL"
                    Else
                        sql &= " AND " & SqliteStore.Quote(lockMember.MappingField) & " = @p" & values.Count.ToString()
                        values.Add(oldLock)
                    End If
                End If
                If store.Execute(sql, values) = 0 AndAlso lockMember IsNot Nothing AndAlso LockingOption = LockingOption.Optimistic Then
                    lockMember.SetValue(obj, oldLock)
                    Throw New DevExpress.Xpo.DB.Exceptions.LockingException()
                End If
            End If
        End Sub

        Private Sub DeleteRow(obj As PersistentBase)
            Dim info = obj.ClassInfo
            Dim keyMember = info.KeyProperty
            If keyMember Is Nothing OrElse Not info.IsPersistent Then Return
            Layer.EnsureClass(info)
            Dim table = SqliteStore.Quote(info.TableName)
            Dim where = " WHERE " & KeyCondition(info, 0)
            Dim key = keyMember.PartValues(KeyOf(obj)).Select(Function(v) SqliteStore.ToDb(v)).ToList()
            If info.DeferredDeletion Then
                Layer.Store.Execute("UPDATE " & table & " SET " & SqliteStore.Quote(XPServiceMemberInfo.GCRecordName) & " = @p" & key.Count.ToString() & where, key.Concat(New Object() {New Random().Next(1, Integer.MaxValue)}).ToList())
            Else
                Layer.Store.Execute("DELETE FROM " & table & where, key)
            End If
            MapOf(info).Remove(KeyOf(obj))
        End Sub

        ' ---- direct SQL (T-SQL as the code writes it, run on SQLite)

        Private Shared Function Values(parameterValues As QueryParameterCollection) As IList(Of Object)
            If parameterValues Is Nothing Then Return Nothing
            Return parameterValues.Select(Function(p) p.Value).ToList()
        End Function

        Private Shared Function NamedSql(sql As String, parameterNames As String()) As String
            sql = SqliteStore.FromTSql(sql)
            If parameterNames Is Nothing Then Return sql
            For i = 0 To parameterNames.Length - 1
                Dim name = parameterNames(i).TrimStart("@"c)
                If name <> "p" & i.ToString() Then sql = Text.RegularExpressions.Regex.Replace(sql, "@" & Text.RegularExpressions.Regex.Escape(name) & "\b", "@p" & i.ToString())
            Next
            Return sql
        End Function

        Public Function ExecuteQuery(sql As String) As SelectedData
            Return ExecuteQuery(sql, Nothing, Nothing)
        End Function

        Public Function ExecuteQuery(sql As String, parameterValues As QueryParameterCollection) As SelectedData
            Return ExecuteQuery(sql, Nothing, parameterValues)
        End Function

        Public Function ExecuteQuery(sql As String, parameterNames As String(), parameterValues As QueryParameterCollection) As SelectedData
            Dim result = Layer.Store.Query(NamedSql(sql, parameterNames), Values(parameterValues))
            Return New SelectedData(New SelectStatementResult(result.Rows))
        End Function

        ''' <summary>
        ''' The cancellation token is ignored and the query runs synchronously, giving an already
        ''' completed task.
        ''' </summary>
        Public Function ExecuteQueryAsync(sql As String, Optional cancellationToken As Threading.CancellationToken = Nothing) As Threading.Tasks.Task(Of SelectedData)
            Return Threading.Tasks.Task.FromResult(ExecuteQuery(sql))
        End Function

        ''' <summary>The first result set describes the columns (name, empty, type name); the second holds the rows.</summary>
        Public Function ExecuteQueryWithMetadata(sql As String) As SelectedData
            Return ExecuteQueryWithMetadata(sql, Nothing, Nothing)
        End Function

        ''' <summary>
        ''' Each column's type name is taken from the type of its first non-null value, and a column
        ''' with no non-null value is reported as "String". The second entry of each column
        ''' description is always empty here.
        ''' </summary>
        Public Function ExecuteQueryWithMetadata(sql As String, parameterNames As String(), parameterValues As QueryParameterCollection) As SelectedData
            Dim result = Layer.Store.Query(NamedSql(sql, parameterNames), Values(parameterValues))
            Dim meta As New List(Of Object())
            For i = 0 To result.Names.Length - 1
                Dim column = i
                Dim sample = result.Rows.Select(Function(r) r(column)).FirstOrDefault(Function(v) v IsNot Nothing)
                meta.Add(New Object() {result.Names(i), String.Empty, If(sample Is Nothing, "String", sample.GetType().Name)})
            Next
            Return New SelectedData(New SelectStatementResult(meta), New SelectStatementResult(result.Rows))
        End Function

        Public Function ExecuteScalar(sql As String) As Object
            Return Layer.Store.Scalar(SqliteStore.FromTSql(sql), Nothing)
        End Function

        Public Function ExecuteScalar(sql As String, parameterNames As String(), parameterValues As QueryParameterCollection) As Object
            Return Layer.Store.Scalar(NamedSql(sql, parameterNames), Values(parameterValues))
        End Function

        Public Function ExecuteNonQuery(sql As String) As Integer
            Return Layer.Store.Execute(SqliteStore.FromTSql(sql), Nothing)
        End Function

        Public Function ExecuteNonQuery(sql As String, parameterNames As String(), parameterValues As QueryParameterCollection) As Integer
            Return Layer.Store.Execute(NamedSql(sql, parameterNames), Values(parameterValues))
        End Function

        ''' <summary>Objects whose keys a query returns: in the key's column where the query has it (select *), else in its first column.</summary>
        Public Function GetObjectsByKeyFromQuery(classInfo As XPClassInfo, alwaysGoToDataStore As Boolean, sql As String) As ICollection
            Dim result = Layer.Store.Query(SqliteStore.FromTSql(sql), Nothing)
            Dim key = Math.Max(0, Array.FindIndex(result.Names, Function(n) String.Equals(n, classInfo.KeyProperty.MappingField, StringComparison.OrdinalIgnoreCase)))
            Return result.Rows.Select(Function(r) GetObjectByKey(classInfo, r(key), alwaysGoToDataStore)).Where(Function(o) o IsNot Nothing).ToList()
        End Function

        ''' <summary>Objects filled from the columns of a query, matched to members by order.</summary>
        Public Function GetObjectsFromQuery(Of T)(sql As String) As IEnumerable(Of T)
            Dim info = GetClassInfo(GetType(T))
            Dim result = Layer.Store.Query(SqliteStore.FromTSql(sql), Nothing)
            Return result.Rows.Select(Function(r) CType(CObj(Materialize(info, result.Names, r)), T)).ToList()
        End Function

        Public Function GetObjectsFromQueryAsync(Of T)(sql As String, Optional cancellationToken As Threading.CancellationToken = Nothing) As Threading.Tasks.Task(Of IEnumerable(Of T))
            Return Threading.Tasks.Task.FromResult(GetObjectsFromQuery(Of T)(sql))
        End Function

        Public Function BeginNestedUnitOfWork() As NestedUnitOfWork
            Return New NestedUnitOfWork(Me)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            MyBase.Dispose(disposing)
        End Sub

        ' ---- for the nested unit of work

        Friend Function NewObjects() As IEnumerable(Of PersistentBase)
            Return _new
        End Function

        Friend Function ToSaveList() As List(Of PersistentBase)
            Return _toSave
        End Function

        Friend Function ToDeleteList() As List(Of PersistentBase)
            Return _toDelete
        End Function

        Friend Sub ClearPending()
            _toSave.Clear()
            _toDelete.Clear()
        End Sub

        Friend Sub MapObject(info As XPClassInfo, key As Object, obj As PersistentBase)
            MapOf(info)(key) = obj
        End Sub

        Friend Function LoadingScope() As IDisposable
            Return New LoadScope()
        End Function

        Private Class LoadScope
            Implements IDisposable
            Public Sub New()
                _loadDepth += 1
            End Sub
            Public Sub Dispose() Implements IDisposable.Dispose
                _loadDepth -= 1
            End Sub
        End Class
    End Class

    ''' <summary>A session that collects every change and writes them together on CommitChanges.</summary>
    Public Class UnitOfWork
        Inherits Session

        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(layer As IDataLayer, ParamArray disposeOnDisconnect As IDisposable())
            MyBase.New(layer, disposeOnDisconnect)
        End Sub
        Public Sub New(dictionary As XPDictionary)
            MyBase.New(dictionary)
        End Sub

        Protected Overrides ReadOnly Property TracksChanges As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides ReadOnly Property InTransaction As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overridable Sub CommitChanges()
            CommitTransaction()
        End Sub

        ''' <summary>
        ''' The cancellation token is ignored: the commit runs synchronously, and the returned task
        ''' is already complete, unlike XPO's asynchronous commit.
        ''' </summary>
        Public Function CommitChangesAsync(Optional cancellationToken As Threading.CancellationToken = Nothing) As Threading.Tasks.Task
            CommitChanges()
            Return Threading.Tasks.Task.CompletedTask
        End Function

        Public Sub ReloadChangedObjects()
            For Each o In GetObjectsToSave().Cast(Of Object)().ToList()
                Reload(o)
            Next
        End Sub
    End Class

    ''' <summary>A unit of work over another session: its objects are copies that go back to the parent on CommitChanges.</summary>
    Public Class NestedUnitOfWork
        Inherits UnitOfWork

        Private ReadOnly _toParent As New Dictionary(Of PersistentBase, PersistentBase)
        Private ReadOnly _fromParent As New Dictionary(Of PersistentBase, PersistentBase)

        Public Sub New(parent As Session)
            MyBase.New(parent.Dictionary)
            Me.Parent = parent
        End Sub

        Public ReadOnly Property Parent As Session

        Public Overrides ReadOnly Property DataLayer As IDataLayer
            Get
                Return Parent.DataLayer
            End Get
        End Property

        Public Function GetNestedObject(parentObject As Object) As Object
            Dim source = TryCast(parentObject, PersistentBase)
            If source Is Nothing Then Return parentObject
            If source.Session Is Me Then Return source
            Dim copy As PersistentBase = Nothing
            If _fromParent.TryGetValue(source, copy) Then Return copy
            Dim info = source.ClassInfo
            Using LoadingScope()
                copy = DirectCast(info.CreateNewObject(Me), PersistentBase)
            End Using
            _fromParent(source) = copy
            _toParent(copy) = source
            If Not Parent.IsNewObject(source) AndAlso info.KeyProperty IsNot Nothing Then MapObject(info, KeyOf(source), copy)
            copy.SetLoading(True)
            Try
                CopyValues(source, copy, Function(o) GetNestedObject(o))
            Finally
                copy.SetLoading(False)
            End Try
            Return copy
        End Function

        Public Function GetNestedObject(Of T)(parentObject As T) As T
            Return CType(GetNestedObject(CObj(parentObject)), T)
        End Function

        Public Function GetParentObject(nestedObject As Object) As Object
            Dim source = TryCast(nestedObject, PersistentBase)
            If source Is Nothing Then Return nestedObject
            If source.Session IsNot Me Then Return source
            Dim result As PersistentBase = Nothing
            If _toParent.TryGetValue(source, result) Then Return result
            Dim info = source.ClassInfo
            result = DirectCast(info.CreateNewObject(Parent), PersistentBase)
            _toParent(source) = result
            _fromParent(result) = source
            Return result
        End Function

        Public Function GetParentObject(Of T)(nestedObject As T) As T
            Return CType(GetParentObject(CObj(nestedObject)), T)
        End Function

        Private Shared Sub CopyValues(source As PersistentBase, target As PersistentBase, map As Func(Of Object, Object))
            For Each m As XPMemberInfo In source.ClassInfo.PersistentProperties
                Dim v = m.GetValue(source)
                If TypeOf v Is PersistentBase Then v = map(v)
                If m.IsReadOnly AndAlso Not m.IsCustom Then Continue For
                m.SetValue(target, v)
            Next
            For Each kv In source.CustomValues
                If Not target.CustomValues.ContainsKey(kv.Key) Then target.CustomValues(kv.Key) = kv.Value
            Next
        End Sub

        Protected Friend Overrides Function LoadAll(info As XPClassInfo) As List(Of PersistentBase)
            Return Parent.Select_(info, Nothing, Nothing, 0).Select(Function(o) DirectCast(GetNestedObject(o), PersistentBase)).Where(Function(o) Not IsDeletedObject(o)).ToList()
        End Function

        Protected Friend Overrides Function LoadByKey(info As XPClassInfo, key As Object) As PersistentBase
            Dim source = Parent.GetObjectByKey(info, key)
            If source Is Nothing Then Return Nothing
            Return DirectCast(GetNestedObject(source), PersistentBase)
        End Function

        Protected Friend Overrides Sub ReloadFromSource(obj As PersistentBase)
            Dim source = DirectCast(GetParentObject(obj), PersistentBase)
            obj.SetLoading(True)
            Try
                CopyValues(source, obj, Function(o) GetNestedObject(o))
            Finally
                obj.SetLoading(False)
            End Try
        End Sub

        ''' <summary>Copies the changes to the parent session, which saves them when it commits; a parent outside a transaction writes them together, so an object that another one refers to is written once, with its values.</summary>
        Protected Overrides Sub Flush()
            Dim ownTransaction = Not Parent.InTransaction
            If ownTransaction Then Parent.BeginTransaction()
            For Each obj In ToSaveList().ToList()
                If IsDeletedObject(obj) Then Continue For
                Dim target = DirectCast(GetParentObject(obj), PersistentBase)
                CopyValues(obj, target, Function(o) GetParentObject(o))
                Parent.Save(target)
                obj.OldValues.Clear()
            Next
            For Each obj In ToDeleteList().ToList()
                Parent.Delete(GetParentObject(obj))
            Next
            ClearPending()
            If ownTransaction Then Parent.CommitTransaction()
        End Sub
    End Class

End Namespace

Namespace DevExpress.Xpo.Exceptions

    Public Class CannotFindAppropriateConnectionProviderException
        Inherits Exception
        Public Sub New(connectionString As String)
            MyBase.New("Cannot find an appropriate connection provider for the connection string '" & connectionString & "'.")
        End Sub
    End Class

    Public Class CannotResolveClassInfoException
        Inherits Exception
        Public Sub New(typeName As String)
            MyBase.New("Cannot resolve the class info for '" & typeName & "'.")
        End Sub
    End Class

    Public Class DifferentObjectsWithSameKeyException
        Inherits Exception
        Public Sub New()
            MyBase.New("Two different objects have the same key.")
        End Sub
    End Class

    Public Class PropertyMissingException
        Inherits Exception
        Public Sub New(objectType As String, propertyName As String)
            MyBase.New("The '" & objectType & "' type does not contain the '" & propertyName & "' property.")
        End Sub
    End Class

    Public Class SameTableNameException
        Inherits Exception
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace
