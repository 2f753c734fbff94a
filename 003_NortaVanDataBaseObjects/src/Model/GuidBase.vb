' Provides an XPO base class for objects keyed by a Guid, carrying a counter column and creation
' and update audit columns. When a new object is built, AfterConstruction calls AddDefaults if the
' session's ApplyDefaults allows it. OnLoaded records the optimistic lock value in LockField.
' OnSaving collects modified properties into changes, gives new rows a Counter from the table
' maximum, stamps the audit columns, and then calls UpdateAudit according to the session's
' LogMode. The changes list grows across saves until ClearChanges is called. IsLocked and
' IsChanged compare the loaded lock value with the in-memory or database value.
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Exceptions
Imports System.ComponentModel
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering

Namespace Model

''' <summary>
''' NonPersistent gives this class no table of its own, so its columns land in each derived class's
''' table, and DeferredDeletion(False) makes a delete remove the row outright.
''' </summary>
<NonPersistent, DeferredDeletion(False)> Public Class GuidBase
	Inherits XPCustomObject

#Region "Columns"
	Private fOID As Guid
	''' <summary>
	''' AddDefaults fills this key with a sequential Guid when it is still Guid.Empty.
	''' </summary>
	<Key, oColumnRole(FieldRole.KeyColumn)> Public Property OID As Guid
		Get
			Return fOID
		End Get
		Set(value As Guid)
			SetPropertyValue("OID", fOID, value)
		End Set
	End Property

	Private fCounter As Long
	''' <summary>
	''' OnSaving sets this for new objects through the backing field, so the setter's change
	''' notification is skipped.
	''' </summary>
	<Indexed(Name:="Counter"), oColumnRole(FieldRole.Counter)> Public Property Counter As Long
		Get
			Return fCounter
		End Get
		Set(value As Long)
			SetPropertyValue("Counter", fCounter, value)
		End Set
	End Property

	Private fCreated As [DateTime]
	<oColumnRole(FieldRole.AuditColumn)> Public Property Created As [DateTime]
		Get
			Return fCreated
		End Get
		Set(value As [DateTime])
			SetPropertyValue("Created", fCreated, value)
		End Set
	End Property

	Private fUpdated As [DateTime]
	''' <summary>
	''' Stamped only by saves through an oUnitOfWork on objects that are neither new nor deleted.
	''' </summary>
	<oColumnRole(FieldRole.AuditColumn)> Public Property Updated As [DateTime]
		Get
			Return fUpdated
		End Get
		Set(value As [DateTime])
			SetPropertyValue("Updated", fUpdated, value)
		End Set
	End Property

	Private fCreatedBy As String
	<oColumnRole(FieldRole.AuditColumn)> Public Property CreatedBy As String
		Get
			Return fCreatedBy
		End Get
		Set(value As String)
			SetPropertyValue("CreatedBy", fCreatedBy, value)
		End Set
	End Property

	Private fUpdatedBy As String
	<oColumnRole(FieldRole.AuditColumn)> Public Property UpdatedBy As String
		Get
			Return fUpdatedBy
		End Get
		Set(value As String)
			SetPropertyValue("UpdatedBy", fUpdatedBy, value)
		End Set
	End Property

	Private fCreatedByMachine As String
	<oColumnRole(FieldRole.AuditColumn)> Public Property CreatedByMachine As String
		Get
			Return fCreatedByMachine
		End Get
		Set(value As String)
			SetPropertyValue("CreatedByMachine", fCreatedByMachine, value)
		End Set
	End Property

	Private fUpdatedByMachine As String
	<oColumnRole(FieldRole.AuditColumn)> Public Property UpdatedByMachine As String
		Get
			Return fUpdatedByMachine
		End Get
		Set(value As String)
			SetPropertyValue("UpdatedByMachine", fUpdatedByMachine, value)
		End Set
	End Property
#End Region

#Region "Structs"
	''' <summary>
	''' Holds one modified persistent property captured in OnSaving, with both values kept as
	''' strings. User is always Guid.Empty here, and Version is read from OptimisticLockField.
	''' </summary>
	Public Structure Change
		Public PropertyName As String
		Public PrevValue As String
		Public Value As String
		Public Version As Integer
		Public User As Guid
	End Structure
#End Region

	''' <summary>
	''' Filled only when the session is an oUnitOfWork. UpdateAudit reads it but never empties it,
	''' so entries stay until ClearChanges.
	''' </summary>
	Public changes As List(Of Change) = New List(Of Change)

	Sub New()
	End Sub

	Public Sub New(ByVal session As Session)
		MyBase.New(session)
		' With this off, ending an edit does not save the object, and saving stays an explicit
		' call.
		MyBase.AutoSaveOnEndEdit = False
	End Sub

	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()

		' Loaded objects keep their stored values, and only objects that are new to the session
		' receive defaults.
		If Me.Session.IsNewObject(Me) Then
			If Me.ApplyDefaults Then Me.AddDefaults()
		End If

	End Sub

	Private ReadOnly Property CurrentVersion As String
		Get
			Return Me.GetMemberValue("OptimisticLockField")?.ToString
		End Get
	End Property

	''' <summary>
	''' A nested unit of work whose parent is an oSession uses the parent's mode. Session types not
	''' matched here get None, which turns off audit writing in OnSaving.
	''' </summary>
	Private ReadOnly Property KeepFullLog As LogMode
		Get
			If TypeOf Me.Session Is NestedUnitOfWork AndAlso TypeOf DirectCast(Me.Session, NestedUnitOfWork).Parent Is oSession Then
				Return DirectCast(DirectCast(Me.Session, NestedUnitOfWork).Parent, oSession).LogMode
			ElseIf TypeOf Me.Session Is oSession Then
				Return DirectCast(Me.Session, oSession).LogMode
			ElseIf TypeOf Me.Session Is oUnitOfWork Then
				Return DirectCast(Me.Session, oUnitOfWork).LogMode
			End If

			Return LogMode.None
		End Get
	End Property

	''' <summary>
	''' Falls back to True, so sessions of unrecognised types always get defaults.
	''' </summary>
	Private ReadOnly Property ApplyDefaults As Boolean
		Get
			If TypeOf Me.Session Is NestedUnitOfWork AndAlso TypeOf DirectCast(Me.Session, NestedUnitOfWork).Parent Is oSession Then
				Return DirectCast(DirectCast(Me.Session, NestedUnitOfWork).Parent, oSession).ApplyDefaults
			ElseIf TypeOf Me.Session Is oUnitOfWork Then
				Return DirectCast(Me.Session, oUnitOfWork).ApplyDefaults
			ElseIf TypeOf Me.Session Is oSession Then
				Return DirectCast(Me.Session, oSession).ApplyDefaults
			End If

			Return True
		End Get
	End Property

	Protected Overridable ReadOnly Property GeneratedIdType As String
		Get
			Return Nothing
		End Get
	End Property

	Protected Overrides Sub OnLoaded()
		MyBase.OnLoaded()

		' Snapshot of the lock value as loaded, or -1 when there is none. IsLocked and IsChanged
		' compare against it later.
		Me.m_nLockField = Me.GetOptimisticField
	End Sub

	Protected Overrides Sub OnSaving()

		Try
			If TypeOf Me.Session Is oUnitOfWork Then

				For Each pi As XPMemberInfo In Me.ClassInfo.PersistentProperties

					' GetOldValue returns the value XPO tracked before modification, which becomes
					' PrevValue.
					If Not pi.GetModified(Me) Then Continue For

					Dim value As Object = pi.GetOldValue(Me)
					Dim ch As New Change
					ch.PropertyName = pi.Name
					ch.PrevValue = If(value Is Nothing, Nothing, value.ToString)
					ch.Value = Me.GetMemberValue(pi.Name)?.ToString
					ch.User = Guid.Empty
					ch.Version = CInt(Me.GetMemberValue("OptimisticLockField")?.ToString)

					changes.Add(ch)

				Next

			End If

			If Me.Session.IsNewObject(Me) Then

				' The Counter is assigned only when it is still zero and a key already exists, so
				' a counter assigned by the caller is kept.
				If Me.Counter = 0 And Me.OID <> Guid.Empty Then

					Dim key As XPMemberInfo = Me.ClassInfo.PersistentProperties.Cast(Of XPMemberInfo).Where(Function(p) p.Name = "Counter").FirstOrDefault

					If Not Object.Equals(key, Nothing) Then
						' Example: a table maximum of 41 gives 42. On an empty table MAX returns
						' DBNull, CLng fails, GetDbCounter returns 0, and the counter becomes 1.
						Dim newCounter As Long = Me.GetDbCounter + 1
						Me.fCounter = newCounter
					End If

				End If

				' Import mode skips stamping, so imported creation values are kept. An oUnitOfWork
				' records its own User, while the other session kinds record the OS user name.
				If TypeOf Me.Session Is oSession AndAlso Not DirectCast(Me.Session, oSession).ImportMode Then

					Me.fCreated = Date.Now
					Me.fCreatedBy = System.Environment.UserName
					Me.fCreatedByMachine = System.Environment.MachineName

				ElseIf TypeOf Me.Session Is oUnitOfWork AndAlso Not DirectCast(Me.Session, oUnitOfWork).ImportMode Then

					With DirectCast(Me.Session, oUnitOfWork)

						Me.fCreated = Date.Now
						Me.fCreatedBy = .User
						Me.fCreatedByMachine = System.Environment.MachineName

					End With

				ElseIf TypeOf Me.Session Is NestedUnitOfWork AndAlso
				((TypeOf DirectCast(Me.Session, NestedUnitOfWork).Parent Is oSession AndAlso Not DirectCast(DirectCast(Me.Session, NestedUnitOfWork).Parent, oSession).ImportMode) OrElse
				(TypeOf DirectCast(Me.Session, NestedUnitOfWork).Parent Is oUnitOfWork AndAlso Not DirectCast(DirectCast(Me.Session, NestedUnitOfWork).Parent, oUnitOfWork).ImportMode)) Then

					Me.fCreated = Date.Now
					Me.fCreatedBy = System.Environment.UserName
					Me.fCreatedByMachine = System.Environment.MachineName

				End If

			Else

				' Deleted objects and session types other than oUnitOfWork get no update stamp.
				If Not Me.IsDeleted AndAlso TypeOf Me.Session Is oUnitOfWork Then

					Me.fUpdated = Date.Now
					Me.fUpdatedBy = DirectCast(Me.Session, oUnitOfWork).User
					Me.fUpdatedByMachine = System.Environment.MachineName

				End If

			End If

		Catch ex As DevExpress.Xpo.DB.Exceptions.LockingException
			Throw ex
		Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
			Throw ex
		Catch ex As DevExpress.Xpo.DB.Exceptions.SqlExecutionErrorException
			Throw ex
		Catch ex As NortaVan.Core.General.Exceptions.ConcurrencyException
			Throw ex
		Catch ex As System.OutOfMemoryException
			' Forces a collection before rethrowing, so the caller gets the same exception with
			' memory already reclaimed.
			System.GC.Collect()
			Throw ex
		Catch ex As System.Exception
			Throw ex
		End Try

		' A delete writes no audit record.
		If Me.IsDeleted Then Return

		' Matches the exact runtime type name, so a session subclass with any other name writes no
		' audit.
		Select Case Me.Session.GetType().Name

			Case "Session", "oSession", "oUnitOfWork"

				If Me.Session.IsNewObject(Me) Then
					' Only Full and KeepIdentical write audit. Full also writes Modification rows,
					' as UpdateAudit shows.
					If KeepFullLog = LogMode.Full Or KeepFullLog = LogMode.KeepIdentical Then Me.UpdateAudit(Core.General.Action.Insert)
				Else
					If KeepFullLog = LogMode.Full Or KeepFullLog = LogMode.KeepIdentical Then Me.UpdateAudit(Core.General.Action.Update)
				End If


			Case "NestedUnitOfWork", "oNestedUnitOfWork"

				' An object with no counterpart in the parent session is new to that parent, so it
				' is logged as an Insert.
				If Equals(DirectCast(Me.Session, NestedUnitOfWork).GetParentObject(Of GuidBase)(Me), Nothing) Then
					If KeepFullLog = LogMode.Full Or KeepFullLog = LogMode.KeepIdentical Then Me.UpdateAudit(Core.General.Action.Insert)
				Else
					If KeepFullLog = LogMode.Full Or KeepFullLog = LogMode.KeepIdentical Then Me.UpdateAudit(Core.General.Action.Update)
				End If

		End Select

	End Sub

	Private Sub AddKeyValue()

		If Me.ClassInfo.Table Is Nothing Then Return

		' Takes the first primary-key column name and assigns it a sequential Guid only when the
		' key type is Guid.
		Dim strKeyColumn As String = DirectCast(Me.ClassInfo.Table.PrimaryKey, DevExpress.Xpo.DB.DBTableMultiColumnGadget).Columns(0)
		Dim strKeyType As Type = Me.ClassInfo.KeyProperty.MemberType

		If strKeyType Is GetType(Guid) Then
			Me.SetMemberValue(strKeyColumn, SequentialGuid.CreateSequentialGUID)
		End If

	End Sub

	Private Sub AddDefaults()

		' A property with a ColumnDefaultValue gets that value converted to its database column
		' type. Conversion failures are swallowed, so the property keeps its value. Guid columns
		' carrying the attribute fall through to the generic Guid handling below, and every other
		' attributed property skips it.
		For Each c In Me.ClassInfo.PersistentProperties

			If TypeOf (c) Is XPMemberInfo AndAlso Not Equals(DirectCast(c, XPMemberInfo).FindAttributeInfo(GetType(ColumnDefaultValueAttribute)), Nothing) Then

				Dim bGuidColumn As Boolean = False

				With DirectCast(c, XPMemberInfo)

					Dim defValueAttr As ColumnDefaultValueAttribute = CType(
				   .FindAttributeInfo(GetType(ColumnDefaultValueAttribute)), ColumnDefaultValueAttribute)

					Try

						Select Case CType(c, XPMemberInfo).MappingFieldDBType
							Case DevExpress.Xpo.DB.DBColumnType.Int16
								Me.SetMemberValue(.Name, CShort(defValueAttr.DefaultValue))
							Case DevExpress.Xpo.DB.DBColumnType.Int32
								Me.SetMemberValue(.Name, CInt(defValueAttr.DefaultValue))
							Case DevExpress.Xpo.DB.DBColumnType.Int64
								Me.SetMemberValue(.Name, CLng(defValueAttr.DefaultValue))
							Case DevExpress.Xpo.DB.DBColumnType.Guid
								bGuidColumn = True
							Case DevExpress.Xpo.DB.DBColumnType.[Decimal]
								Me.SetMemberValue(.Name, CDec(defValueAttr.DefaultValue))
							Case Else
								Me.SetMemberValue(.Name, defValueAttr.DefaultValue)
						End Select

					Catch ex As Exception

					End Try

				End With

				If Not bGuidColumn Then Continue For

			End If


			If TypeOf (c) Is ReflectionPropertyInfo Then

				If c.MemberType Is GetType(Guid) Then

					If c.IsKey Then

						' A key assigned beforehand survives, and only an empty key is replaced.
						If Object.Equals(Me.GetMemberValue(c.Name), Guid.Empty) Then
							Me.SetMemberValue(c.Name, SequentialGuid.CreateSequentialGUID)
						End If

					Else

						' Non-key Guid properties left as Nothing are set to Guid.Empty.
						If Object.Equals(Me.GetPropertyValue(c.Name), Nothing) Then Me.SetMemberValue(c.Name, Guid.Empty)

					End If

				ElseIf c.MemberType.IsEnum Then
					Dim mi As XPMemberInfo = DirectCast(c, XPMemberInfo)

					' Enums are set to zero in their storage type. Storage types other than the
					' three integer sizes are left untouched.
					Select Case mi.StorageType.Name
						Case GetType(Int16).Name
							Me.SetMemberValue(c.Name, CShort(0))
						Case GetType(Int32).Name
							Me.SetMemberValue(c.Name, CInt(0))
						Case GetType(Int64).Name
							Me.SetMemberValue(c.Name, CLng(0))
					End Select
					mi = Nothing

				ElseIf DirectCast(c, ReflectionPropertyInfo).MemberType.Namespace.StartsWith(Me.ClassInfo.AssemblyName) Then

					If Object.Equals(Me.GetPropertyValue(c.Name), Nothing) Then

						Dim obj As Object = Me.Session.FindObject(GetType(Defaults),
																  CriteriaOperator.Parse(String.Format("Table='{0}'", c.ReferenceType.TableName)))

						If Not Equals(obj, Nothing) Then
							Me.SetMemberValue(c.Name, Me.Session.GetObjectByKey(DirectCast(c, ReflectionPropertyInfo).MemberType, New Guid(obj.Value.ToString)))
						Else

							' With no Defaults row, the fallback is the referenced object with an
							' empty Guid key or key 0, chosen by the base class name. Other base
							' classes stay unset.
							Select Case c.ReferenceType.BaseClass.FullName
								Case "NortaVan.Data.BaseObjects.Model.GuidBase",
								 "NortaVan.Data.PersistentObjects.Model.Auxiliary"
									Me.SetMemberValue(c.Name, Me.Session.GetObjectByKey(DirectCast(c, ReflectionPropertyInfo).MemberType, Guid.Empty))
								Case "NortaVan.Data.BaseObjects.Model.IntBase"
									Me.SetMemberValue(c.Name, Me.Session.GetObjectByKey(DirectCast(c, ReflectionPropertyInfo).MemberType, 0L))
							End Select

						End If

					End If

				ElseIf c.MemberType Is GetType(Boolean) Then

					' Booleans default to False, except columns whose oColumnRole is Disabled,
					' which start as True.
					If CType(c, ReflectionPropertyInfo).HasAttribute("oColumnRole") AndAlso
					CType(CType(c, ReflectionPropertyInfo).GetAttributeInfo("oColumnRole"), oColumnRole).Value = FieldRole.Disabled Then
						Me.SetMemberValue(c.Name, True)
					Else
						Me.SetMemberValue(c.Name, False)
					End If

				ElseIf c.MemberType Is GetType([DateTime]) Then

					' Today gives the current date at midnight, not the current time.
					Me.SetMemberValue(c.Name, [DateTime].Today)

				ElseIf c.MemberType Is GetType(String) Then

					' Strings are left as they are, with no default.
					Continue For

				ElseIf c.Name = "Lat" Or c.Name = "Lon" Then

					Me.SetMemberValue(c.Name, "0")

				ElseIf Equals(DirectCast(c, ReflectionPropertyInfo).ReferenceType, Nothing) Then

					If c.Name = "Content" AndAlso Me.ClassInfo.TableName = "Excels" Then
					End If

				End If

			End If

		Next

	End Sub


	''' <summary>
	''' Runs only when changes holds entries, which only oUnitOfWork saves add. It writes through a
	''' separate oUnitOfWork on the same data layer, so the audit commits on its own, apart from the
	''' object's save. Version is never passed here, so it stays 0.
	''' </summary>
	Private Sub UpdateAudit(act As Core.General.Action, Optional ByVal Version As Integer = 0)

		Dim audit As Audit

		If Me.changes.Count > 0 Then

			Using uow As New oUnitOfWork(Me.Session.DataLayer)

				audit = New Audit(uow)
				audit.Action = act
				audit.ActionDate = Date.Now
				audit.Table = Me.ClassInfo.TableName
				audit.User = System.Environment.UserName
				audit.Machine = System.Environment.MachineName
				audit.G = Me.OID
				audit.I = 0
				audit.Version = Version
				audit.dbUser = General.CurrentUser

				' KeepIdentical writes only the Audit header. Full also adds one Modification row
				' per recorded change.
				If Me.KeepFullLog = LogMode.Full Then

					' The filter drops entries for Created, while Updated entries pass.
					For Each ch In Me.changes.Where(Function(c) Not c.PropertyName = "Created" Or c.PropertyName = "Updated").Select(Function(c) c).ToList

						Dim mod1 As New Modification(uow)
						mod1.Audit = audit
						mod1.[PropertyName] = ch.PropertyName
						mod1.OldValue = ch.PrevValue
						mod1.NewValue = ch.Value

					Next

				End If

				' The header and its modifications commit together in one call.
				uow.CommitChanges()
			End Using

		End If

	End Sub

	''' <summary>
	''' Callers must clear the list after saving, otherwise earlier entries are written again by
	''' later audits.
	''' </summary>
	Public Sub ClearChanges()
		Me.changes.Clear()
	End Sub

	''' <summary>
	''' Holds -1 until OnLoaded runs, or when the object has no lock value.
	''' </summary>
	Private m_nLockField As Integer = -1
	<NonPersistent()>
	Public ReadOnly Property LockField As Integer
		Get
			Return Me.m_nLockField
		End Get
	End Property

	''' <summary>
	''' Returns the in-memory lock value, or -1 when it is Nothing. Exceptions propagate to the
	''' caller.
	''' </summary>
	Public Function GetOptimisticField() As Integer

		Try
			Dim k As Object = Me.GetPropertyValue("OptimisticLockField")

			If k IsNot Nothing Then
				Return CInt(k)
			End If

			Return -1
		Catch ex As Exception
			Throw ex
		End Try
	End Function

	''' <summary>
	''' Reads the lock value for this OID from the base class table when that base is persistent and
	''' named, and from this class's table otherwise. The isnull turns a null column into -1, and a
	''' missing row gives CInt(Nothing), which is 0.
	''' </summary>
	Public Function GetDbOptimisticField() As Integer

		Dim n As Integer = False
		Dim nCase = True
		Dim q As String = Nothing

		' A Select Case on a Boolean, where nCase True covers the branch that uses this class's
		' own table.
		Select Case Equals(Me.ClassInfo.BaseClass.TableName, Nothing) OrElse Not Me.ClassInfo.BaseClass.IsPersistent
			Case False
				q = String.Format("Select isnull(OptimisticLockField,-1) From {0} where OID='{1}'", Me.ClassInfo.BaseClass.TableName, Me.OID.ToString)
			Case nCase
				q = String.Format("Select isnull(OptimisticLockField,-1) From {0} where OID='{1}'", Me.ClassInfo.TableName, Me.OID.ToString)
		End Select

		If Not Equals(q, Nothing) Then n = CInt(Me.Session.ExecuteScalar(q))

		Return n

	End Function

	Public ReadOnly Property IsLocked As Boolean
		Get
			' Issues a query on every read. Example: loaded at 3 with the database at 4 gives
			' True, because another save has happened since load.
			Return Me.GetDbOptimisticField > Me.LockField
		End Get
	End Property

	''' <summary>
	''' Picks the table with the same rule as GetDbOptimisticField. Any failure, including DBNull
	''' from an empty table, returns 0.
	''' </summary>
	Private Function GetDbCounter() As Long

		Dim nCase As Boolean = True
		Dim n As Long

		Try
			Dim q As String = Nothing

			Select Case Equals(Me.ClassInfo.BaseClass.TableName, Nothing) OrElse Not Me.ClassInfo.BaseClass.IsPersistent
				Case False
					q = String.Format("SELECT MAX(Counter) from {0}", Me.ClassInfo.BaseClass.TableName)
				Case nCase
					q = String.Format("SELECT MAX(Counter) from {0}", Me.ClassInfo.TableName)
			End Select

			If Not Equals(q, Nothing) Then
				n = CLng(Me.Session.ExecuteScalar(q))
			End If

		Catch ex As Exception
			n = Nothing
		End Try

		Return n

	End Function

	''' <summary>
	''' During loading, the in-memory lock value is compared with the LockField snapshot, and -1
	''' yields False. Otherwise the in-memory value is compared with a fresh database read.
	''' </summary>
	Public Function IsChanged() As Boolean

		Try

			If Me.IsLoading Then

				Dim nField As Integer = Me.GetOptimisticField

				If Not nField = -1 Then
					Return Not Me.LockField = nField
				End If

				Return False
			Else
				Return Not Equals(Me.GetOptimisticField, Me.GetDbOptimisticField)
			End If
		Catch ex As Exception
			Throw ex
		End Try
	End Function


End Class
End Namespace
