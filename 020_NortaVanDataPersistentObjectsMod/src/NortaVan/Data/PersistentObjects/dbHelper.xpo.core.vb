' Keeps a single XPO session and caches built around it. It reflects over the executing assembly
' to build type registries: auxiliary, index, invoice and persistable model types. It resolves
' class metadata from names and caches one XPCollection or XPServerCollectionSource per table. A
' saving handler numbers new objects of selected base classes, and an after-drop handler clears
' leftover change tracking. Two overloads query the dbo.CarpetsCalcs table function for xtraInfo
' values. ClassInfos, Table, ServerCollection and LQ_Customers all read _Session, so it must be
' set before they are first called.
Imports NortaVan.Data.PersistentObjects.Model
Imports System.ComponentModel
Imports System.Reflection
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraEditors
Imports DevExpress.XtraMap
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects

Namespace Global.NortaVan.Data.PersistentObjects
Partial Public Class dbHelper

    ''' <summary>
    ''' Full names of base classes whose new instances receive a sequential Counter when saved; they
    ''' are compared with the persistent base class of the saved object's class info.
    ''' </summary>
    Private Shared Counters() As String = {"NortaVan.Data.PersistentObjects.Model.Auxiliary", "NortaVan.Data.BaseObjects.Model.GuidBase", "NortaVan.Data.PersistentObjects.Model.Customer"}
    ''' <summary>
    ''' Every cached collection and query below is created with the session current at that moment,
    ''' so a later replacement of this session leaves existing cache entries bound to the old one.
    ''' </summary>
    Private Shared WithEvents _Session As oSession

    Public Shared ProgressBar As ProgressBarControl

    Public Shared ReadOnly Property Session() As oSession
        Get
            Return _Session
        End Get
    End Property
    ''' <summary>
    ''' Calls ClearChanges on every object the session still lists for saving, so dropped edits are
    ''' not reported as pending changes afterwards.
    ''' </summary>
    Private Shared Sub Session_AfterDropChanges(sender As Object, e As SessionManipulationEventArgs)
        For Each obj In e.Session.GetObjectsToSave
            obj.ClearChanges()
        Next

    End Sub
    ''' <summary>
    ''' For a new object, reads MAX(Counter) from its mapped table and stores the next value as
    ''' Long, e.g. 41 becomes 42. If the scalar cannot be converted to Integer, as with a NULL
    ''' maximum on an empty table, the exception is swallowed and Counter keeps its current value.
    ''' </summary>
    Private Shared Sub NewUOW_ObjectSaving(sender As Object, e As ObjectManipulationEventArgs)
        If Counters.Contains(e.Object.ClassInfo.BaseClass.FullName) Then
            If sender.IsNewObject(e.Object) Then
                Try
                    Dim counte As Integer = e.Object.Session.ExecuteScalar(String.Format("SELECT MAX(Counter) from {0}", e.Object.ClassInfo.TableName))
                    e.Object.SetMemberValue("Counter", CLng(counte + 1))
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub
    Private Shared Sub Session_SchemaInit(sender As Object, e As SchemaInitEventArgs)
    End Sub


    ''' <summary>
    ''' Built once on first access. It holds classes directly derived from a type named Auxiliary,
    ''' plus any other class whose oTableCategorie attribute has Index False. Keys are short class
    ''' names, so two classes sharing a name would make Add throw.
    ''' </summary>
    Public Shared ReadOnly Property Auxiliaries() As Dictionary(Of String, Type)
        Get
            If _Auxiliaries Is Nothing Then
                _Auxiliaries = New Dictionary(Of String, Type)

                For Each p As Type In From t In [Assembly].GetExecutingAssembly().GetTypes() Where t.IsClass And t.BaseType.Name = "Auxiliary" Select t
                    _Auxiliaries.Add(p.Name, p)

                Next

                For Each p As Type In From t In [Assembly].GetExecutingAssembly().GetTypes() Where t.IsClass And t.BaseType.Name <> "Auxiliary" And (Not Object.Equals(t.GetCustomAttribute(GetType(oTableCategorie)), Nothing) AndAlso Not CType(t.GetCustomAttribute(GetType(oTableCategorie)), oTableCategorie).Index) Select t
                    _Auxiliaries.Add(p.Name, p)

                Next
            End If
            Return _Auxiliaries
        End Get
    End Property
    Private Shared _Auxiliaries As Dictionary(Of String, Type)


    ''' <summary>
    ''' Complement of the attribute-based part of Auxiliaries: only classes whose oTableCategorie
    ''' attribute has Index True, keyed by short class name and built once.
    ''' </summary>
    Public Shared ReadOnly Property Indexes() As Dictionary(Of String, Type)
        Get
            If _Indexes Is Nothing Then
                _Indexes = New Dictionary(Of String, Type)

                For Each p As Type In From t In [Assembly].GetExecutingAssembly().GetTypes() Where t.IsClass And (Not Object.Equals(t.GetCustomAttribute(GetType(oTableCategorie)), Nothing) AndAlso CType(t.GetCustomAttribute(GetType(oTableCategorie)), oTableCategorie).Index) Select t
                    _Indexes.Add(p.Name, p)
                Next
            End If
            Return _Indexes
        End Get
    End Property
    Private Shared _Indexes As Dictionary(Of String, Type)


    ''' <summary>
    ''' Maps upper-cased short names to every Model-namespace class without NonPersistent, skipping
    ''' names containing _Closure$. It adds three BaseObjects types under fixed keys and removes
    ''' DBPROFILE and CONNECTIONHELPER. If any step throws, such as a duplicate key, the exception
    ''' is swallowed; the dictionary keeps what was added so far and is not rebuilt later.
    ''' </summary>
    Public Shared ReadOnly Property XPLiteObjects() As Dictionary(Of String, Type)
        Get
            If _XPLiteObjects Is Nothing Then
                Try
                    _XPLiteObjects = New Dictionary(Of String, Type)
                    For Each p As Type In From t In [Assembly].GetExecutingAssembly().GetTypes() Where t.IsClass And t.FullName.StartsWith("NortaVan.Data.PersistentObjects.Model.") And Not t.FullName.Contains("_Closure$") Select t Order By t.Name
                        ' Upper-casing the key is what lets both ClassInfos overloads accept names
                        ' in any case.
                        If Object.Equals(p.GetCustomAttribute(GetType(NonPersistentAttribute), False), Nothing) Then _XPLiteObjects.Add(p.Name.ToUpper, p)
                    Next
                    _XPLiteObjects.Add("AUDIT", GetType(BaseObjects.Model.Audit))
                    _XPLiteObjects.Add("MODIFICATION", GetType(BaseObjects.Model.Modification))
                    _XPLiteObjects.Add("DEFAULT", GetType(BaseObjects.Model.Defaults))

                    If _XPLiteObjects.ContainsKey("DBPROFILE") Then _XPLiteObjects.Remove("DBPROFILE")
                    If _XPLiteObjects.ContainsKey("CONNECTIONHELPER") Then _XPLiteObjects.Remove("CONNECTIONHELPER")

                Catch ex As Exception

                End Try
            End If
            Return _XPLiteObjects
        End Get
    End Property
    Private Shared _XPLiteObjects As Dictionary(Of String, Type)

    ''' <summary>
    ''' Classes directly derived from a type named Invoice, keyed by short name and built once.
    ''' </summary>
    Public Shared ReadOnly Property Invoices() As Dictionary(Of String, Type)
        Get
            If _Invoices Is Nothing Then
                _Invoices = New Dictionary(Of String, Type)

                For Each p As Type In From t In [Assembly].GetExecutingAssembly().GetTypes() Where t.IsClass And t.BaseType.Name = "Invoice" Select t
                    _Invoices.Add(p.Name, p)
                Next
            End If
            Return _Invoices
        End Get
    End Property
    Private Shared _Invoices As Dictionary(Of String, Type)

    ''' <summary>
    ''' Rebuilt on every call from classes whose immediate base type lies in the BaseObjects.Model
    ''' namespace. Each key is the Persistent attribute's MapTo when that attribute is declared,
    ''' otherwise the class name, and a repeated key makes Add throw.
    ''' </summary>
    Public Shared Function ModelTypesByPersistentName() As Dictionary(Of String, Type)
        Dim collection As New Dictionary(Of String, Type)
        For Each pt In (From p In [Assembly].GetExecutingAssembly().GetTypes() Where p.IsClass And p.BaseType.Namespace = "NortaVan.Data.BaseObjects.Model" Select p).ToList
            Dim Attr = pt.GetCustomAttribute(GetType(PersistentAttribute), False)
            If Not Object.Equals(Attr, Nothing) Then
                collection.Add(CType(Attr, PersistentAttribute).MapTo, pt)
            Else
                collection.Add(pt.Name, pt)
            End If
        Next
        Return collection
    End Function
    ''' <summary>
    ''' Same class filter as ModelTypesByPersistentName but always keyed by class name; a new
    ''' dictionary is returned on each call.
    ''' </summary>
    Public Shared Function ModelTypesCollection(Name As String) As Dictionary(Of String, Type)
        Dim collection As New Dictionary(Of String, Type)
        For Each pt In From p In [Assembly].GetExecutingAssembly().GetTypes() Where p.IsClass And p.BaseType.Namespace = "NortaVan.Data.BaseObjects.Model" Select p
            collection.Add(pt.Name, pt)
        Next
        Return collection
    End Function

    ''' <summary>
    ''' Keyed by whatever the caller passed: the name string for Table(String), the class info's
    ''' TableName for Table(XPClassInfo). The same class can therefore be cached twice if the two
    ''' keys differ.
    ''' </summary>
    Private Shared ReadOnly Property TablesCollection() As Dictionary(Of String, XPCollection)
        Get
            If _TablesCollection Is Nothing Then
                _TablesCollection = New Dictionary(Of String, XPCollection)
            End If
            Return _TablesCollection
        End Get
    End Property
    Private Shared _TablesCollection As Dictionary(Of String, XPCollection)


#Region "ServerCollections"

    Private Shared ReadOnly Property ServerCollections() As Dictionary(Of String, XPServerCollectionSource)
        Get
            If _ServerCollections Is Nothing Then
                _ServerCollections = New Dictionary(Of String, XPServerCollectionSource)
            End If
            Return _ServerCollections
        End Get
    End Property
    Private Shared _ServerCollections As Dictionary(Of String, XPServerCollectionSource)
    ''' <summary>
    ''' Returns one editable server-mode source per table name, creating it with the current session
    ''' on first request and reusing it afterwards.
    ''' </summary>
    Public Shared Function ServerCollection(Infos As XPClassInfo) As XPServerCollectionSource
        Dim collection As XPServerCollectionSource = Nothing
        If Not ServerCollections.TryGetValue(Infos.TableName, collection) Then
            collection = New XPServerCollectionSource(_Session, Infos) With {.AllowEdit = True, .AllowNew = True, .AllowRemove = True}
            ServerCollections.Add(Infos.TableName, collection)
        End If
        Return collection
    End Function
#End Region

    Private Shared _XpQuery As New Dictionary(Of String, Object)
    Private Shared QueryInfos As New Dictionary(Of Guid, XPClassInfo)
    Public Shared Function XpQuery(Field As XPMemberInfo) As Object
        Dim query As Object = Nothing
        _XpQuery.TryGetValue(Field.Owner.TableName, query)
        If query Is Nothing Then
            Select Case Field.Owner.TableName
                Case "Customers"

                Case Else

            End Select
        End If
        Return query

    End Function

    ''' <summary>
    ''' Created on first access against the session current at that time.
    ''' </summary>
    Private Shared ReadOnly Property LQ_Customers() As XPQuery(Of Customer)
        Get
            If _lq_Customers Is Nothing Then
                _lq_Customers = New XPQuery(Of Customer)(_Session)
            End If
            Return _lq_Customers

        End Get

    End Property
    Private Shared _lq_Customers As XPQuery(Of Customer)

    Public Shared ReadOnly Property isCustomerLimitExceeded() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Precondition: the type must live in the Model namespace and be registered in XPLiteObjects.
    ''' Otherwise FullName stays Nothing or the dictionary lookup fails, and the call throws instead
    ''' of returning Nothing.
    ''' </summary>
    Public Shared Function ClassInfos(Type As Type) As XPClassInfo
        Dim Infos As XPClassInfo = Nothing
        Dim FullName As String = Nothing
        If Type.FullName.StartsWith("NortaVan.Data.PersistentObjects.Model") Then
            FullName = Type.FullName.Replace("NortaVan.Data.PersistentObjects.Model.", "")
        End If
        Infos = _Session.GetClassInfo(XPLiteObjects(FullName.ToUpper))
        Return Infos
    End Function

    ''' <summary>
    ''' Accepts a full or short name in any case. For example
    ''' "NortaVan.Data.PersistentObjects.Model.Customer" becomes the key "CUSTOMER". Unlike the Type
    ''' overload, a failed lookup returns Nothing.
    ''' </summary>
    Public Shared Function ClassInfos(Type As String) As XPClassInfo
        Dim Infos As XPClassInfo = Nothing
        If Type.StartsWith("NortaVan.Data.PersistentObjects.Model") Then
            Type = Type.Replace("NortaVan.Data.PersistentObjects.Model.", "")
        End If
        Try
            Infos = _Session.GetClassInfo(XPLiteObjects(Type.ToUpper))
        Catch ex As Exception
            Return Infos
        End Try
        Return Infos

    End Function

    ''' <summary>
    ''' The identity map is dropped first so that reloading builds fresh objects from the database
    ''' instead of reusing cached instances. Only XPCollections are reloaded; server collection
    ''' sources are left as they are.
    ''' </summary>
    Public Shared Sub ReloadTables()
        _Session.DropIdentityMap()
        For Each tablekY As String In TablesCollection.Keys
            TablesCollection(tablekY).Reload()

        Next
    End Sub

    ''' <summary>
    ''' Criteria is applied only when the collection is first created; later calls return the cached
    ''' collection and ignore a different Criteria.
    ''' </summary>
    Public Shared Function Table(TableName As String, Optional Criteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing, Optional Reload As Boolean = False) As XPCollection
        Dim collection As XPCollection = Nothing
        If TablesCollection.TryGetValue(TableName, collection) = False Then

            collection = New XPCollection(_Session, dbHelper.ClassInfos(TableName), Criteria)

            TablesCollection.Add(TableName, collection)
            ' Hides the housekeeping columns from bound views, but only when they appear as
            ' exactly this contiguous run; any other order leaves them visible.
            collection.DisplayableProperties = collection.DisplayableProperties.Replace("This;OID;Counter;DateC;DateM;", "")
        End If

        ' Reload re-queries even a freshly cached collection, so callers pass True only when they
        ' need current database contents.
        If Reload Then collection.Reload()
        Return collection
    End Function

    ''' <summary>
    ''' Caches under Infos.TableName, so it shares an entry with Table(String) only when that
    ''' overload was given the same table name.
    ''' </summary>
    Public Shared Function Table(Infos As XPClassInfo, Optional Reload As Boolean = False) As XPCollection
        Dim collection As XPCollection = Nothing
        If TablesCollection.TryGetValue(Infos.TableName, collection) = False Then

            collection = New XPCollection(_Session, Infos)

            TablesCollection.Add(Infos.TableName, collection)
            collection.DisplayableProperties = collection.DisplayableProperties.Replace("This;OID;Counter;DateC;DateM;", "")
        End If

        If Reload Then collection.Reload()
        Return collection
    End Function

    ''' <summary>
    ''' Packs four values into one comma-separated string that the database function receives as a
    ''' single literal. For example a Type of value 1, Key "K", Year 20 and Values True give
    ''' "1,K,20,1". An all-zero Guid key switches to type 0 with an empty key. The first column of
    ''' each returned row becomes an xtraInfo.
    ''' </summary>
    Public Shared Function GetXtraInfos(Type As xtraInfosType, Key As String, Year As Short, Values As Boolean) As List(Of xtraInfo)
        Dim ret As New List(Of xtraInfo)
        Dim intValues As Short = IIf(Values, 1, 0)
        Dim args As String = Nothing
        Select Case Key
            Case Guid.Empty.ToString
                args = String.Format("{0},{1},{2},{3}", 0, "", Year, intValues)
            Case Else
                args = String.Format("{0},{1},{2},{3}", CShort(Type), Key, Year, intValues)
        End Select
        ' Doubling single quotes stops a quote inside Key from closing the SQL literal early.
        Dim sSql As String = String.Format("Select * from dbo.CarpetsCalcs('{0}') ", args.Replace("'", "''"))
        Try
            Dim selectStat As SelectedData = dbHelper.Session.ExecuteQuery(sSql)
            Dim data = selectStat.ResultSet(0).Rows
            Return (From p In data Select New xtraInfo(CLng(p.Values(0)))).ToList
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Uses the fixed type code 3, year 0 and values flag 1, so Key 57 yields "3,57,0,1". Returns
    ''' Nothing when the function returns no rows.
    ''' </summary>
    Public Shared Function GetXtraInfos(Key As Long) As xtraInfo
        Dim args As String = String.Format("{0},{1},{2},{3}", 3, Key, 0, 1)
        Dim sSql As String = String.Format("Select * from dbo.CarpetsCalcs('{0}')", args)
        Try
            Dim selectStat As SelectedData = dbHelper.Session.ExecuteQuery(sSql)
            Dim data = selectStat.ResultSet(0).Rows
            Return (From p In data Select New xtraInfo(CLng(p.Values(0)))).FirstOrDefault
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
End Namespace
