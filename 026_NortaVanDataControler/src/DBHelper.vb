' Finds the persistent model types by reflection over the loaded data assemblies and caches them
' in shared dictionaries keyed by class name, upper-cased for XPLiteObjects. Class metadata is
' then resolved by name through XPLiteObjects, and XPCollections and server-mode sources are
' handed out per table. Each unit of work comes from NewUnitOfWork, which takes its settings from
' Defaults.CurrentProfile when one is set. Every cache is filled on first access and then reused
' by all later callers. Because of that, the first caller's unit of work and criteria stay
' attached to a cached collection.
Imports System.Collections.Generic
Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.Xpo.Metadata
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.PersistentObjects
Imports MODEL = NortaVan.Data.PersistentObjects.Model
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports System.Collections.ObjectModel
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Data.Helpers
Imports DevExpress.DataAccess.ObjectBinding
Partial Public Class dbHelper
  ''' <summary>
  ''' Each read builds a new unit of work rather than a shared one. With no current profile it uses
  ''' full logging, optimistic locking and Mixed read behaviour. With a profile, the log mode and
  ''' read behaviour come from it, and locking falls back to None when dbOptimisticLocking is False.
  ''' </summary>
  Public Shared ReadOnly Property NewUnitOfWork As oUnitOfWork
    Get
      If Object.Equals(Defaults.CurrentProfile, Nothing) Then
        Return ConnectionHelper.CreateUnitOfWork(LogMode.Full, True, False, LockingOption.Optimistic, OptimisticLockingReadBehavior.Mixed)
      Else
        Dim Profile As dbProfile = Defaults.CurrentProfile
        Return ConnectionHelper.CreateUnitOfWork(Profile.dbLogMode, True, False, If(Profile.dbOptimisticLocking, LockingOption.Optimistic, LockingOption.None), Profile.dbOptimisticLockingReadBehavior)
      End If
    End Get
  End Property

  Private Shared _dbAssemply As Reflection.Assembly
  Public Shared ReadOnly Property dbAssemply As Reflection.Assembly
    Get
      ' If no assembly with that name prefix is loaded yet, FirstOrDefault yields Nothing, so the
      ' field stays Nothing and the search runs again on the next read.
      If _dbAssemply Is Nothing Then
        Dim Assemblies() As Reflection.Assembly = AppDomain.CurrentDomain.GetAssemblies
        _dbAssemply = Assemblies.Where(Function(x) x.FullName.StartsWith("NortaVan.Data.PersistentObjects")).FirstOrDefault
      End If
      Return _dbAssemply
    End Get
  End Property


#Region "Tables Properties"
  ''' <summary>
  ''' Lazily built caches. Each stays Nothing until its property is first read and is then reused
  ''' for the life of the process.
  ''' </summary>
  Private Shared _Auxiliaries As Dictionary(Of String, Type)
  Private Shared _Indexes As Dictionary(Of String, Type)
  Private Shared _XPLiteObjects As Dictionary(Of String, Type)
  Private Shared _Invoices As Dictionary(Of String, Type)

  Public Shared ReadOnly Property Auxiliaries() As Dictionary(Of String, Type)
    Get
      If _Auxiliaries Is Nothing Then
        _Auxiliaries = New Dictionary(Of String, Type)
        ' BaseType.Name compares only the simple class name, so only direct subclasses of a class
        ' named Auxiliary match. Add throws if two types share a simple name.
        For Each a As Type In From p In dbAssemply.GetTypes Where p.IsClass And p.BaseType.Name = "Auxiliary"
          _Auxiliaries.Add(a.Name, a)
        Next
        ' The second pass adds the remaining classes tagged oTableCategorie with Index False, so
        ' tagged non-index tables join the direct Auxiliary subclasses.
        For Each a As Type In From p In dbAssemply.GetTypes Where p.IsClass And p.BaseType.Name <> "Auxiliary" And (Not Object.Equals(p.GetCustomAttribute(GetType(oTableCategorie)), Nothing) AndAlso Not DirectCast(p.GetCustomAttribute(GetType(oTableCategorie)), oTableCategorie).Index)
          _Auxiliaries.Add(a.Name, a)
        Next
      End If
      Return _Auxiliaries
    End Get
  End Property
  Public Shared ReadOnly Property Indexes() As Dictionary(Of String, Type)
    Get
      If _Indexes Is Nothing Then
        _Indexes = New Dictionary(Of String, Type)
        ' Only classes tagged oTableCategorie with Index True and Deprecated False are kept.
        ' Untagged classes are excluded.
        For Each a As Type In From p In dbAssemply.GetTypes Where p.IsClass And (Not Object.Equals(p.GetCustomAttribute(GetType(oTableCategorie)), Nothing) AndAlso DirectCast(p.GetCustomAttribute(GetType(oTableCategorie)), oTableCategorie).Index AndAlso Not DirectCast(p.GetCustomAttribute(GetType(oTableCategorie)), oTableCategorie).Deprecated)
          _Indexes.Add(a.Name, a)
        Next
      End If
      Return _Indexes
    End Get
  End Property


  Public Shared ReadOnly Property XPLiteObjects() As Dictionary(Of String, Type)
    Get
      If _XPLiteObjects Is Nothing Then
        Try
          _XPLiteObjects = New Dictionary(Of String, Type)
          ' Check this assembly's XPObjects
          For Each a As Type In From p In dbAssemply.GetTypes Where Not Object.Equals(p.GetCustomAttribute(GetType(NonPersistentAttribute)), Nothing) Order By p.Name
            If Object.Equals(a.GetCustomAttribute(GetType(NonPersistentAttribute), False), Nothing) Then
              _XPLiteObjects.Add(a.Name.ToUpper, a)
            End If
          Next
          'Check the old Data1 database
          For Each a As Type In From p In (Reflection.Assembly.GetAssembly(GetType(NortaVan.Data.Melrivio.Model.data1)).GetTypes) Where Not Object.Equals(p.GetCustomAttribute(GetType(NonPersistentAttribute)), Nothing) Order By p.Name
            If Object.Equals(a.GetCustomAttribute(GetType(NonPersistentAttribute), False), Nothing) Then
              _XPLiteObjects.Add(a.Name.ToUpper, a)
            End If
          Next

          ' Singularity
          _XPLiteObjects.Add("AUDIT", GetType(NortaVan.Data.BaseObjects.Model.Audit))
          _XPLiteObjects.Add("MODIFICATION", GetType(NortaVan.Data.BaseObjects.Model.Modification))
          _XPLiteObjects.Add("DEFAULT", GetType(NortaVan.Data.BaseObjects.Model.Defaults))
          _XPLiteObjects.Add("CUSTOMDATA", GetType(NortaVan.Data.PersistentObjects.CustomData))
          _XPLiteObjects.Add("DATA1", GetType(NortaVan.Data.Melrivio.Model.data1))
          _XPLiteObjects.Add("SEARCHRESULT", GetType(NortaVan.Data.PersistentObjects.Model.SearchResult))
          ' DBPROFILE and CONNECTIONHELPER are dropped so that name lookups and dependency scans
          ' never see them.
          If _XPLiteObjects.ContainsKey("DBPROFILE") Then
            _XPLiteObjects.Remove("DBPROFILE")
          End If
          If _XPLiteObjects.ContainsKey("CONNECTIONHELPER") Then
            _XPLiteObjects.Remove("CONNECTIONHELPER")
          End If

        Catch ex As Exception

        End Try
      End If
      Return _XPLiteObjects
    End Get
  End Property
  ''' <summary>
  ''' Scans every public property of every XPLiteObjects type and keeps those whose related type has
  ''' the same simple name as info's class. Example: a type registered as ORDER with a property
  ''' Client of type Customer, checked against Customer's info, gives ("ORDER", "Client",
  ''' "Customer").
  ''' </summary>
  Public Shared Function ObjDeps(info As XPClassInfo) As List(Of Tuple(Of String, String, String))
    Return XPLiteObjects.SelectMany(Function(xlo)
                                      Return From i In xlo.Value.GetProperties Let t = GetRelation(i) Where t IsNot Nothing AndAlso t.Name = info.ClassType.Name Select Tuple.Create(xlo.Key, i.Name, t.Name)
                                    End Function).ToList
  End Function
  ''' <summary>
  ''' Same scan as ObjDeps, but without the related type name. A type referencing the target through
  ''' two properties yields two pairs with the same key.
  ''' </summary>
  Public Shared Function ObjectDepedencies(info As XPClassInfo) As List(Of KeyValuePair(Of String, String))
    Return XPLiteObjects.SelectMany(Function(xlo)
                                      Return From i In xlo.Value.GetProperties Let t = GetRelation(i) Where t IsNot Nothing AndAlso t.Name = info.ClassType.Name Select New KeyValuePair(Of String, String)(xlo.Key, i.Name)
                                    End Function).ToList
  End Function

  Public Shared ReadOnly Property Invoices() As Dictionary(Of String, Type)
    Get
      If _Invoices Is Nothing Then
        _Invoices = New Dictionary(Of String, Type)
        ' Reads the executing assembly, not dbAssemply, and matches only direct subclasses of a
        ' class named Invoice.
        For Each a As Type In From p In Reflection.Assembly.GetExecutingAssembly.GetTypes Where p.IsClass And p.BaseType.Name = "Invoice"
          _Invoices.Add(a.Name, a)
        Next
      End If
      Return _Invoices
    End Get
  End Property
  ''' <summary>
  ''' Rebuilt on every call. A class is keyed by its Persistent MapTo table name, or by its class
  ''' name when it has no attribute. Selection depends on the base class's namespace, not the
  ''' class's own, and duplicate keys make Add throw.
  ''' </summary>
  Public Shared Function ModelTypesByPersistentName() As Dictionary(Of String, Type)
    Dim lst As New Dictionary(Of String, Type)
    For Each t As Type In (From p In Reflection.Assembly.GetExecutingAssembly.GetTypes Where p.IsClass And p.BaseType.Namespace = "NortaVan.Data.BaseObjects.Model" Select p).ToList
      Dim attr = t.GetCustomAttribute(GetType(PersistentAttribute), False)
      If Not Object.Equals(attr, Nothing) Then
        lst.Add(DirectCast(attr, PersistentAttribute).MapTo, t)
      Else
        lst.Add(t.Name, t)
      End If
    Next

    Return lst
  End Function
  ''' <summary>
  ''' Same selection as ModelTypesByPersistentName, but always keyed by class name and rebuilt on
  ''' each call.
  ''' </summary>
  Public Shared Function ModelTypesCollection(Name As String) As Dictionary(Of String, Type)
    Dim lst As New Dictionary(Of String, Type)
    For Each t As Type In From p In Reflection.Assembly.GetExecutingAssembly.GetTypes Where p.IsClass And p.BaseType.Namespace = "NortaVan.Data.BaseObjects.Model" Select p
      lst.Add(t.Name, t)
    Next

    Return lst
  End Function

#End Region
#Region "Server Collection"
  ''' <summary>
  ''' Shared by both Table overloads, keyed by the string each one uses.
  ''' </summary>
  Private Shared _TablesCollection As Dictionary(Of String, XPCollection)
  Private Shared ReadOnly Property TablesCollection() As Dictionary(Of String, XPCollection)
    Get
      If _TablesCollection Is Nothing Then
        _TablesCollection = New Dictionary(Of String, XPCollection)
      End If
      Return _TablesCollection
    End Get
  End Property
  Private Shared _ServerCollections As Dictionary(Of String, XPServerCollectionSource)
  Private Shared ReadOnly Property ServerCollections() As Dictionary(Of String, XPServerCollectionSource)
    Get
      If _ServerCollections Is Nothing Then
        _ServerCollections = New Dictionary(Of String, XPServerCollectionSource)
      End If
      Return _ServerCollections
    End Get
  End Property

  ''' <summary>
  ''' The first request for a table name creates the source on a fresh unit of work with editing
  ''' enabled. Later requests get that same source, even when they pass a different XPClassInfo with
  ''' the same TableName.
  ''' </summary>
  Public Shared Function ServerCollection(Infos As XPClassInfo) As XPServerCollectionSource
    Dim cs As XPServerCollectionSource = Nothing
    If Not ServerCollections.TryGetValue(Infos.TableName, cs) Then
      cs = New XPServerCollectionSource(NewUnitOfWork, Infos) With {.AllowEdit = True, .AllowNew = True, .AllowRemove = True}
      ServerCollections.Add(Infos.TableName, cs)
    End If
    Return cs

  End Function

#End Region

  Private Shared Counters As String() = {"NortaVan.Data.PersistentObjects.Auxiliary", "NortaVan.Data.BaseObjects.GuidBase", "NortaVan.Data.PersistentObjects.Customer"}

  Private Shared _XpQuery As New Dictionary(Of String, Object)
  Private Shared QueryInfos As New Dictionary(Of Guid, XPClassInfo)
  ''' <summary>
  ''' Entries are keyed by the table name of the member's owning class. When no entry exists, the
  ''' result is Nothing.
  ''' </summary>
  Public Shared Function XpQuery(Field As XPMemberInfo) As Object
    Dim xpq As Object = Nothing
    _XpQuery.TryGetValue(Field.Owner.TableName, xpq)

    If xpq Is Nothing Then
      Select Case Field.Owner.TableName
        Case "Customers"
        Case Else

      End Select

    End If

    Return xpq
  End Function
  Private Shared _lq_Customers As XPQuery(Of NortaVan.Data.PersistentObjects.Model.Customer)
  Private Shared ReadOnly Property LQ_Customers() As XPQuery(Of NortaVan.Data.PersistentObjects.Model.Customer)
    Get
      ' Created once on the unit of work current at the first read. Every later query runs against
      ' that same session.
      If _lq_Customers Is Nothing Then
        _lq_Customers = New XPQuery(Of NortaVan.Data.PersistentObjects.Model.Customer)(NewUnitOfWork)
      End If
      Return _lq_Customers
    End Get
  End Property
  Public Shared ReadOnly Property isCustomerLimitExceeded() As Boolean
    Get
      Return False
    End Get
  End Property

#Region "ClassInfos Processing"
  Public Shared ProgressBar As DevExpress.XtraEditors.ProgressBarControl
  ''' <summary>
  ''' Strips the model namespace and upper-cases the rest to find the XPLiteObjects key. For
  ''' example, NortaVan.Data.PersistentObjects.Model.Customer becomes CUSTOMER. An absent key makes
  ''' the dictionary indexer throw, and the info is resolved in the caller's unit of work.
  ''' </summary>
  Public Shared Function ClassInfos(uow As oUnitOfWork, Type As Type) As XPClassInfo
    Dim info As XPClassInfo = Nothing
    Dim stype As String = Nothing
    If Type.FullName.StartsWith("NortaVan.Data.PersistentObjects.Model") Then
      stype = Type.FullName.Replace("NortaVan.Data.PersistentObjects.Model.", "")
    End If
    info = uow.GetClassInfo(XPLiteObjects(stype.ToUpper))
    Return info
  End Function
  Public Shared Function ClassInfos(uow As oUnitOfWork, Type As String) As XPClassInfo
    Dim info As XPClassInfo = Nothing
    ' The prefix is removed only when present, so a bare class name in any letter case also
    ' resolves.
    If Type.StartsWith("NortaVan.Data.PersistentObjects.Model") Then Type = Type.Replace("NortaVan.Data.PersistentObjects.Model.", "")

    ' A name missing from XPLiteObjects throws inside the Try, and the method returns Nothing.
    Try
      info = uow.GetClassInfo(XPLiteObjects(Type.ToUpper))
    Catch ex As Exception
      Return info
    End Try
    Return info
  End Function
  Public Shared Function ClassInfos(Type As Type) As XPClassInfo
    Dim info As XPClassInfo = Nothing
    Dim stype As String = Nothing
    If Type.FullName.StartsWith("NortaVan.Data.PersistentObjects.Model") Then
      stype = Type.FullName.Replace("NortaVan.Data.PersistentObjects.Model.", "")
    End If
    ' Unlike the overload that takes a unit of work, this resolves the info through a freshly
    ' created unit of work.
    info = NewUnitOfWork.GetClassInfo(XPLiteObjects(stype.ToUpper))
    Return info
  End Function
  Public Shared Function ClassInfos(Type As String) As XPClassInfo
    Dim info As XPClassInfo = Nothing
    ' A Nothing name returns Nothing without touching XPLiteObjects. A name that is not found also
    ' returns Nothing, through the Catch.
    If Not Object.Equals(Type, Nothing) Then
      If Type.StartsWith("NortaVan.Data.PersistentObjects.Model") Then Type = Type.Replace("NortaVan.Data.PersistentObjects.Model.", "")
      Try
        info = NewUnitOfWork.GetClassInfo(XPLiteObjects(Type.ToUpper))
      Catch ex As Exception
        Return info
      End Try
    Else
      info = Nothing
    End If
    Return info
  End Function

#End Region

#Region "Tables - XPCollections"
  ''' <summary>
  ''' Criteria and the new unit of work apply only when the collection is first created. A later
  ''' call with different criteria gets the first collection back unchanged, and Reload only
  ''' refetches it.
  ''' </summary>
  Public Shared Function Table(TableName As String, Optional Criteria As CriteriaOperator = Nothing, Optional Reload As Boolean = False) As XPCollection
    Dim tbl As XPCollection = Nothing
    If Not TablesCollection.TryGetValue(TableName, tbl) Then
      tbl = New XPCollection(NewUnitOfWork, ClassInfos(TableName), Criteria)
      TablesCollection.Add(TableName, tbl)
      ' Removes the system columns only when they appear as exactly this contiguous run. Any other
      ' order leaves DisplayableProperties as it is.
      tbl.DisplayableProperties = tbl.DisplayableProperties.Replace("This;OID;Counter;DateC;DateM;", "")
    End If
    If Reload Then tbl.Reload()
    Return tbl

  End Function
  Public Shared Function Table(Infos As XPClassInfo, Optional Reload As Boolean = False) As XPCollection
    Dim tbl As XPCollection = Nothing
    ' Keyed by the class info's TableName. It shares an entry with the by-name overload only when
    ' that string equals the name passed there.
    If Not TablesCollection.TryGetValue(Infos.TableName, tbl) Then
      tbl = New XPCollection(NewUnitOfWork, Infos)
      TablesCollection.Add(Infos.TableName, tbl)
      tbl.DisplayableProperties = tbl.DisplayableProperties.Replace("This;OID;Counter;DateC;DateM;", "")
    End If
    If Reload Then tbl.Reload()
    Return tbl

  End Function
#End Region

  Public Shared Function GetXtraInfos(Type As PersistentObjects.dbHelper.xtraInfosType, Key As String, Year As Short, Values As Boolean) As List(Of xtraInfo)
    Dim lst As New List(Of xtraInfo)
    Dim iValues As Short = CShort(IIf(Values, 1, 0))
    Dim Params As String = Nothing
    Dim sKey As String = Key
    Dim SQL As String
    If Object.Equals(sKey, Guid.Empty.ToString) Then
      ' An empty-Guid key sends type 0 and an empty key. Otherwise the call sends type, key, year
      ' and flag: type 2, key K, year Y and Values True give "2,K,Y,1". The whole list travels as
      ' one string parameter, p0.
      Params = String.Format("{0},{1},{2},{3}", 0, "", Year, iValues)
    Else
      Params = String.Format("{0},{1},{2},{3}", CShort(Type), Key, Year, iValues)
    End If
    SQL = "Select * from dbo.CarpetsCalcs(@p0) "
    Try
      Dim Data As SelectedData = NewUnitOfWork.ExecuteQueryWithMetadata(SQL, New String() {"p0"}, New QueryParameterCollection(New OperandValue(Params)))
      ' With ExecuteQueryWithMetadata, result set 0 describes the columns and result set 1 holds
      ' the data rows.
      Dim Rows() As SelectStatementResultRow = Data.ResultSet(1).Rows
      Return Rows.Select(AddressOf XtraInfoMapper).ToList
    Catch ex As Exception
      Throw ex
    End Try
  End Function

  ''' <summary>
  ''' The VAT rate for a country, tax status and day, as NortaVan.Utils.Params holds the rates.
  ''' </summary>
  Public Shared Function Vat(Country As Short, TaxStatus As Short, Day As Date) As Decimal
    Return NortaVan.Utils.Params.Helper.Vat(Country, TaxStatus, Day)
  End Function

  ''' <summary>
  ''' The model type a property points to: its own type for a reference, the item type for a
  ''' collection, Nothing for a plain value.
  ''' </summary>
  Private Shared Function GetRelation(Prop As PropertyInfo) As Type
    Dim t As Type = Prop.PropertyType
    ' A generic XPCollection(Of T) is unwrapped to T. A non-generic collection keeps its own type,
    ' fails the IXPSimpleObject test and returns Nothing.
    If GetType(XPBaseCollection).IsAssignableFrom(t) AndAlso t.IsGenericType Then t = t.GetGenericArguments()(0)
    If GetType(IXPSimpleObject).IsAssignableFrom(t) Then Return t
    Return Nothing
  End Function

  ''' <summary>
  ''' One row of CarpetsCalcs as a carpet record; the first column is the carpet OID.
  ''' </summary>
  Private Shared Function XtraInfoMapper(Row As SelectStatementResultRow) As xtraInfo
    ' CLng throws if the first column is DBNull or not numeric.
    Return New xtraInfo(CLng(Row.Values(0)))
  End Function

  Private Shared _VatTable As XPCollection(Of NortaVan.Data.PersistentObjects.Model.TaxRate)
  Public Shared _TaxPairs As List(Of VatPairs)
End Class
