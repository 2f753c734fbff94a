' Base persistent class with a Long key and audit stamps. When a new object is constructed, it
' fills empty references to other model classes from Defaults rows or from placeholder records.
' When it is saved, it gathers each modified persistent property, stamps who and where created or
' updated it, and checks the lock counter. It may then write Audit and Modification rows. The
' session's type decides which of these steps run: KeepFullLog and ApplyDefaults read settings
' from oSession, oUnitOfWork or an oSession parent of a nested unit, and changes are gathered only
' when the session is an oUnitOfWork. m_nLockField keeps the lock counter seen at load and after
' each save, as the baseline for IsChanged.
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports System.Reflection
Imports DevExpress.Xpo
Imports System.ComponentModel

Namespace Model
''' <summary>
''' In XPO, NonPersistent on a class gives it no table of its own, so these members are stored in
''' each descendant's table; DeferredDeletion(False) makes deletes remove rows outright.
''' </summary>
<DeferredDeletion(False)> _
<NonPersistent> _
Public Class IntBase
    Inherits XPCustomObject

    ''' <summary>
    ''' Setters go through SetPropertyValue so XPO marks the member modified; OnSaving relies on
    ''' that through GetModified.
    ''' </summary>
    Private fOID As Long
    <Key> <Core.General.oColumnRole(Core.General.FieldRole.ID)> <Core.General.oSearchBy(BinaryOperatorType.Like)> _
    Public Property OID As Long
        Get
            Return fOID
        End Get
        Set(ByVal value As Long)
            SetPropertyValue("OID", fOID, value)
        End Set
    End Property


    ''' <summary>
    ''' The six audit fields are stamped in OnSaving, not by callers.
    ''' </summary>
    Private fCreated As DateTime
    <Core.General.oColumnRole(Core.General.FieldRole.Audit)> _
    Public Property Created As DateTime
        Get
            Return fCreated
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("Created", fCreated, value)
        End Set
    End Property

    Private fUpdated As DateTime
    <Core.General.oColumnRole(Core.General.FieldRole.Audit)> _
    Public Property Updated As DateTime
        Get
            Return fUpdated
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("Updated", fUpdated, value)
        End Set
    End Property

    Private fCreatedBy As String
    <Core.General.oColumnRole(Core.General.FieldRole.Audit)> _
    Public Property CreatedBy As String
        Get
            Return fCreatedBy
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CreatedBy", fCreatedBy, value)
        End Set
    End Property

    Private fUpdatedBy As String
    <Core.General.oColumnRole(Core.General.FieldRole.Audit)> _
    Public Property UpdatedBy As String
        Get
            Return fUpdatedBy
        End Get
        Set(ByVal value As String)
            SetPropertyValue("UpdatedBy", fUpdatedBy, value)
        End Set
    End Property

    Private fCreatedByMachine As String
    <Core.General.oColumnRole(Core.General.FieldRole.Audit)> _
    Public Property CreatedByMachine As String
        Get
            Return fCreatedByMachine
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CreatedByMachine", fCreatedByMachine, value)
        End Set
    End Property

    Private fUpdatedByMachine As String
    <Core.General.oColumnRole(Core.General.FieldRole.Audit)> _
    Public Property UpdatedByMachine As String
        Get
            Return fUpdatedByMachine
        End Get
        Set(ByVal value As String)
            SetPropertyValue("UpdatedByMachine", fUpdatedByMachine, value)
        End Set
    End Property

    ''' <summary>
    ''' Lets a caller supply key and creation time, but an insert through an oSession outside
    ''' ImportMode overwrites Created when saved.
    ''' </summary>
    Public Sub New(ByVal session As Session, ByVal OID As Long, ByVal Created As DateTime)
        MyBase.New(session)
        Me.OID = OID
        Me.Created = Created
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Sub New(ByVal session As Session, ByVal ID As Long)
        MyBase.New(session)
        Me.OID = ID
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    ''ONLY for Audit
#Region "StructExcludedFields"
    Protected ExcludedFields As String() = {}
    ''' <summary>
    ''' Filled in OnSaving only under an oUnitOfWork, written out by UpdateAudit and emptied by
    ''' UpdateAudit, ClearChanges, OnSaved and every failed save.
    ''' </summary>
    Public changes As New List(Of Change)
    ''' <summary>
    ''' One entry per modified property, with old and new values kept as ToString text; a null value
    ''' stays Nothing and User is always Guid.Empty here.
    ''' </summary>
    Public Structure Change
        Public PropertyName As String
        Public PrevValue As String
        Public Value As String
        Public Version As Integer
        Public User As Guid
    End Structure

#End Region

    'Καθορίζει το επίπεδο του log
    Private ReadOnly Property KeepFullLog As Core.General.LogMode
        Get
            ' The nested case is tested first. A nested unit begun from an oUnitOfWork matches no
            ' branch, since NestedUnitOfWork is not oUnitOfWork, so it yields None and audits
            ' nothing.
            If TypeOf Me.Session Is NestedUnitOfWork AndAlso TypeOf CType(Me.Session, NestedUnitOfWork).Parent Is oSession Then
                Return CType(CType(Me.Session, NestedUnitOfWork).Parent, oSession).LogMode
            ElseIf TypeOf Me.Session Is oSession Then
                Return CType(Me.Session, oSession).LogMode
            ElseIf TypeOf Me.Session Is oUnitOfWork Then
                Return CType(Me.Session, oUnitOfWork).LogMode
            End If
            Return Core.General.LogMode.None
        End Get
    End Property

    'Καθορίζει αν θα εφαρμόσει defaults
    Private ReadOnly Property ApplyDefaults As Boolean
        Get

            ' oUnitOfWork's own ApplyDefaults field is not read here, so any session that is
            ' neither an oSession nor nested under one gets True.
            If TypeOf Me.Session Is NestedUnitOfWork AndAlso TypeOf CType(Me.Session, NestedUnitOfWork).Parent Is oSession Then
                Return CType(CType(Me.Session, NestedUnitOfWork).Parent, oSession).ApplyDefaults
            ElseIf TypeOf Me.Session Is oSession Then
                Return CType(Me.Session, oSession).ApplyDefaults
            End If

            Return True

        End Get
    End Property

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Defaults are added only when the session treats the object as new and the session
        ' settings allow them.
        If Me.Session.IsNewObject(Me) AndAlso ApplyDefaults Then AddDefaults()

    End Sub

    ''' <summary>
    ''' -1 means no lock counter is known yet.
    ''' </summary>
    Private m_nLockField As Integer = -1
    Protected Overrides Sub OnLoaded()
        MyBase.OnLoaded()
        ' The counter as loaded becomes the baseline that IsChanged compares against.
        m_nLockField = GetOptimisticField()
    End Sub


    Protected Overrides Sub OnSaving()
        Try

            MyBase.OnSaving()

            ' Only a session that is itself an oUnitOfWork gathers changes. Example: Name changed
            ' from "A" to "B" adds an entry with PrevValue "A" and Value "B".
            If TypeOf Me.Session Is oUnitOfWork Then

                For Each prop As XPMemberInfo In Me.ClassInfo.PersistentProperties
                    If Not prop.GetModified(Me) Then Continue For
                    Dim old = prop.GetOldValue(Me)

                    Dim chg As Change
                    chg.PropertyName = prop.Name
                    chg.PrevValue = If(old IsNot Nothing, old.ToString, Nothing)
                    chg.Value = Me.GetMemberValue(prop.Name)?.ToString
                    chg.User = Guid.Empty
                    ' The counter's text is converted implicitly to Integer.
                    chg.Version = Me.GetMemberValue("OptimisticLockField")?.ToString
                    changes.Add(chg)
                Next
            End If

            ' Only an oSession outside import mode stamps the creation fields; under any other
            ' session they keep what the caller set.
            If Me.Session.IsNewObject(Me) Then 'insert
                If TypeOf Me.Session Is oSession AndAlso Not CType(Me.Session, oSession).ImportMode Then
                    Created = DateTime.Now
                    CreatedBy = Environment.UserName
                    CreatedByMachine = Environment.MachineName
                End If

            Else 'Update

                ' Example: baseline 3 and current counter 4 throws ConcurrencyException, which the
                ' handler below catches, reloads and rethrows.
                If Me.IsChanged Then
                    Dim msg As String = String.Format("Η τρέχουσα εγγραφή είτε δεν υπάρχει πλέον είτε έχει τροποποιηθεί από άλλον χρήστη . {0} Δεν είναι δυνατή η αποθήκευση αλλαγών", vbLf)
                    Throw New Core.General.Exceptions.ConcurrencyException(msg)
                End If

                ' Deleted objects still pass through here but keep their last update stamps.
                If Not IsDeleted Then
                    Updated = DateTime.Now
                    UpdatedBy = Environment.UserName
                    UpdatedByMachine = Environment.MachineName
                End If
            End If


        Catch oEx As LockingException
            ' Every handler does the same thing: reload from the store, drop gathered entries,
            ' reset the baseline to the reloaded counter, then rethrow. A retry therefore starts
            ' from the stored state.
            Me.Reload()
            Me.ClearChanges()
            m_nLockField = Me.GetOptimisticField
            Throw oEx
        Catch oEx As ConstraintViolationException
            Me.Reload()
            Me.ClearChanges()
            m_nLockField = Me.GetOptimisticField
            Throw oEx
        Catch oEx As SqlExecutionErrorException
            Me.Reload()
            Me.ClearChanges()
            m_nLockField = Me.GetOptimisticField
            Throw oEx
        Catch oEx As Core.General.Exceptions.ConcurrencyException
            Me.Reload()
            Me.ClearChanges()
            m_nLockField = Me.GetOptimisticField
            Throw oEx
        Catch oEx As DevExpress.Xpo.Exceptions.PropertyMissingException
            Me.Reload()
            Me.ClearChanges()
            m_nLockField = Me.GetOptimisticField
            Throw oEx
        Catch ex As Exception
            Me.Reload()
            Me.ClearChanges()
            m_nLockField = Me.GetOptimisticField
            Throw ex
        End Try


        ' Matching is on the exact type name, so session types with other names write no audit.
        ' Only oUnitOfWork fills changes, so under oSession UpdateAudit finds zero entries and
        ' writes nothing.
        Select Case Me.Session.GetType.Name
            Case "Session", "oSession", "oUnitOfWork"
                If Me.Session.IsNewObject(Me) Then 'insert
                    If KeepFullLog = Core.General.LogMode.Trace Or KeepFullLog = Core.General.LogMode.TraceAndAudit Then
                        UpdateAudit(Core.General.Action.Insert)
                    End If
                Else 'Update
                    If KeepFullLog = Core.General.LogMode.Trace Or KeepFullLog = Core.General.LogMode.TraceAndAudit Then
                        UpdateAudit(Core.General.Action.Update)
                    End If
                End If
            Case "NestedUnitOfWork", "oNestedUnitOfWork"
                ' A nested unit treats the object as inserted when the parent session holds no
                ' counterpart of it.
                If Equals(CType(Me.Session, NestedUnitOfWork).GetParentObject(Of IntBase)(Me), Nothing) Then 'insert
                    If KeepFullLog = Core.General.LogMode.Trace Or KeepFullLog = Core.General.LogMode.TraceAndAudit Then
                        UpdateAudit(Core.General.Action.Insert)
                    End If

                Else 'Update
                    If KeepFullLog = Core.General.LogMode.Trace Or KeepFullLog = Core.General.LogMode.TraceAndAudit Then
                        UpdateAudit(Core.General.Action.Update)
                    End If
                End If
            Case Else
                Exit Select
        End Select


    End Sub

    ''' <summary>
    ''' After a successful save the new counter becomes the baseline and gathered entries are
    ''' dropped.
    ''' </summary>
    Protected Overrides Sub OnSaved()

        MyBase.OnSaved()
        m_nLockField = Me.GetOptimisticField
        Me.ClearChanges()
    End Sub

    ''' <summary>
    ''' Gives the first primary-key column a sequential Guid, but only when the key property is a
    ''' Guid. It does nothing for a class without a table or with a Long key.
    ''' </summary>
    Private Sub AddKeyValue()
        If Me.ClassInfo.Table Is Nothing Then Exit Sub
        Dim key As String = CType(Me.ClassInfo.Table.PrimaryKey, DBTableMultiColumnGadget).Columns(0)
        Dim tp As Type = Me.ClassInfo.KeyProperty.MemberType
        If tp Is GetType(Guid) Then
            Me.SetMemberValue(key, SequentialGuid.CreateSequentialGUID)
        End If
    End Sub


    ''' <summary>
    ''' For each null persistent property whose type's namespace starts with this assembly's name,
    ''' it loads the object named by the Defaults row for the referenced table, whose Value holds a
    ''' Guid. Without such a row, it falls back to the record with key Guid.Empty for GuidBase or
    ''' Auxiliary subclasses, and key 0 for IntBase subclasses. GetObjectByKey finding no row leaves
    ''' the property null. Any exception skips only that property.
    ''' </summary>
    Private Sub AddDefaults()
        For Each value As Object In Me.ClassInfo.PersistentProperties
            ' The lock counter member is never defaulted.
            If TypeOf value Is Metadata.Helpers.OptimisticLockField Then Continue For
            Try
                If CType(value, ReflectionPropertyInfo).MemberType.Namespace.StartsWith(Me.ClassInfo.AssemblyName) Then
                    If Equals(Me.GetPropertyValue(value.Name), Nothing) Then
                        Dim def As Object = Me.Session.FindObject(GetType(Defaults), CriteriaOperator.Parse($"Table='{value.ReferenceType.TableName}'"))
                        If Not Equals(def, Nothing) Then
                            Me.SetMemberValue(value.Name, Me.Session.GetObjectByKey(CType(value, ReflectionPropertyInfo).MemberType, New Guid(def.Value.ToString)))
                        Else
                            ' BaseClass.FullName matches only direct subclasses; a grandchild of
                            ' IntBase gets no fallback.
                            Select Case value.ReferenceType.BaseClass.FullName
                                Case "NortaVan.Data.BaseObjects.Model.GuidBase", "NortaVan.Data.PersistentObjects.Model.Auxiliary"
                                    Me.SetMemberValue(value.Name, Me.Session.GetObjectByKey(CType(value, ReflectionPropertyInfo).MemberType, Guid.Empty))
                                Case "NortaVan.Data.BaseObjects.Model.IntBase"
                                    Me.SetMemberValue(value.Name, Me.Session.GetObjectByKey(CType(value, ReflectionPropertyInfo).MemberType, 0L))
                            End Select
                        End If
                    End If

                End If
            Catch ex As Exception
                'do nothing
            End Try

        Next
    End Sub


    ''' <summary>
    ''' Creates one Audit header plus one Modification per entry in the object's own session, and
    ''' only when entries exist.
    ''' </summary>
    Private Sub UpdateAudit(ByVal act As Core.General.Action)

        If changes.Count > 0 Then
            Dim oAudit As New Audit(Me.Session)
            oAudit.Action = act
            oAudit.ActionDate = Date.Now
            oAudit.Table = Me.ClassInfo.TableName
            oAudit.User = System.Environment.UserName
            oAudit.G = Guid.Empty
            oAudit.I = OID
            ' The filter drops only the Created entry; Updated passes under either clause.
            ' Example: entries Name, Created and Updated give two Modification rows.
            For Each ch In (From c In changes Where (c.PropertyName <> "Created") Or (c.PropertyName = "Updated") Select c).ToList
                Dim N As New Modification(Me.Session)
                N.Audit = oAudit
                N.PropertyName = ch.PropertyName
                N.OldValue = ch.PrevValue
                N.NewValue = ch.Value
                N.Save()
            Next
            oAudit.Save()
            ' Clearing here stops a later save from writing the same entries twice.
            changes.Clear()
        End If
    End Sub


    Public Sub ClearChanges()
        changes.Clear()
    End Sub

    ''' <summary>
    ''' NonPersistent keeps the baseline out of the table.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property LockField As Integer
        Get
            Return m_nLockField
        End Get
    End Property


    ''' <summary>
    ''' Reads the in-memory OptimisticLockField member by name and maps null to -1.
    ''' </summary>
    Public Function GetOptimisticField() As Integer
        Try
            Dim res = Me.GetPropertyValue("OptimisticLockField")
            If res IsNot Nothing Then
                Return CInt(res)
            End If

            Return -1
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Queries the store directly. It targets the base class's table when that class is persistent
    ''' with a table name, otherwise this class's own table. isnull maps a missing counter to -1.
    ''' </summary>
    Public Function GetDbOptimisticField() As Integer
        Dim bRet As Integer
        Dim sSql As String = Nothing
        If Equals(Me.ClassInfo.BaseClass.TableName, Nothing) OrElse Not Me.ClassInfo.BaseClass.IsPersistent Then
            sSql = String.Format("Select isnull(OptimisticLockField,-1) From {0} where OID='{1}'", Me.ClassInfo.TableName, OID.ToString)
        Else
            sSql = String.Format("Select isnull(OptimisticLockField,-1) From {0} where OID='{1}'", Me.ClassInfo.BaseClass.TableName, OID.ToString)
        End If
        If Not Equals(sSql, Nothing) Then
            bRet = Me.Session.ExecuteScalar(sSql)
        End If
        Return bRet
    End Function


    ''' <summary>
    ''' True only when the current counter is known and differs from the baseline. Example: baseline
    ''' 3, current 3 gives False; a null current value gives -1 and so False.
    ''' </summary>
    <Browsable(True)>
    Public Function IsChanged() As Boolean

        Try
            Dim m_nDbOptimisticField As Integer = Me.GetOptimisticField
            If m_nDbOptimisticField <> -1 Then
                Return Me.LockField <> m_nDbOptimisticField
            End If
            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function


End Class
End Namespace
