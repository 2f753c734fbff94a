' Stand-in for the DevExpress XPO persistent base classes: objects that keep their values, track changes and save through their session.
Imports System.ComponentModel
Imports DevExpress.Xpo.Metadata

Namespace DevExpress.Xpo

    ''' <summary>
    ''' Provides the base classes for persistent objects: each object is bound to a session and
    ''' registers itself as new unless the session is building it for a load. Property values live
    ''' either in backing fields or in a per-object dictionary. Every change goes through OnChanged,
    ''' which keeps the first old value of each property, moves the object between the loaded
    ''' collections on the other end of an association, marks the object changed in its session and
    ''' raises Changed and PropertyChanged. Collections are created once per member and cached. The
    ''' session reaches the protected lifecycle hooks through the Friend Call methods.
    ''' </summary>
    Public Interface IXPSimpleObject
        ReadOnly Property Session As Session
        ReadOnly Property ClassInfo As XPClassInfo
    End Interface

    Public Interface IXPObject
        Inherits IXPSimpleObject
        Sub OnLoading()
        Sub OnLoaded()
        Sub OnSaving()
        Sub OnSaved()
        Sub OnDeleting()
        Sub OnDeleted()
    End Interface

    Public Enum ObjectChangeReason
        PropertyChanged
        Reset
        Delete
        EndEdit
    End Enum

    Public Class ObjectChangeEventArgs
        Inherits EventArgs
        Public Sub New(session As Session, theObject As Object, reason As ObjectChangeReason, propertyName As String, oldValue As Object, newValue As Object)
            Me.Session = session
            Me.Object = theObject
            Me.Reason = reason
            Me.PropertyName = propertyName
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub
        Public ReadOnly Property Session As Session
        Public ReadOnly Property [Object] As Object
        Public ReadOnly Property Reason As ObjectChangeReason
        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property OldValue As Object
        Public ReadOnly Property NewValue As Object
    End Class

    Public Delegate Sub ObjectChangeEventHandler(sender As Object, e As ObjectChangeEventArgs)

    ''' <summary>The common base of persistent objects: its session and class description.</summary>
    Public MustInherit Class PersistentBase
        Implements IXPObject, INotifyPropertyChanged

        Private _session As Session
        Private _classInfo As XPClassInfo
        Friend ReadOnly OldValues As New Dictionary(Of String, Object)
        Friend ReadOnly CustomValues As New Dictionary(Of String, Object)
        Private ReadOnly _collections As New Dictionary(Of String, XPBaseCollection)
        Private _isLoading As Boolean

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        Public Event Changed As ObjectChangeEventHandler

        Protected Sub New()
            Me.New(Session.DefaultSession)
        End Sub

        Protected Sub New(session As Session)
            _session = If(session, Session.DefaultSession)
            _isLoading = _session.IsObjectConstructionForLoad
            If Not _isLoading Then
                _session.RegisterNewObject(Me)
                AfterConstruction()
            End If
        End Sub

        Protected Sub New(session As Session, classInfo As XPClassInfo)
            _session = If(session, Session.DefaultSession)
            _classInfo = classInfo
            _isLoading = _session.IsObjectConstructionForLoad
            If Not _isLoading Then
                _session.RegisterNewObject(Me)
                AfterConstruction()
            End If
        End Sub

        Public Overridable Sub AfterConstruction()
        End Sub

        <Browsable(False), NonPersistent>
        Public ReadOnly Property Session As Session Implements IXPSimpleObject.Session
            Get
                Return _session
            End Get
        End Property

        <Browsable(False), NonPersistent>
        Public ReadOnly Property ClassInfo As XPClassInfo Implements IXPSimpleObject.ClassInfo
            Get
                If _classInfo Is Nothing Then _classInfo = _session.Dictionary.GetClassInfo(Me.GetType())
                Return _classInfo
            End Get
        End Property

        Friend Sub SetClassInfo(info As XPClassInfo)
            _classInfo = info
        End Sub

        <Browsable(False), NonPersistent>
        Public ReadOnly Property This As Object
            Get
                Return Me
            End Get
        End Property

        <Browsable(False), NonPersistent>
        Public ReadOnly Property IsLoading As Boolean
            Get
                Return _isLoading
            End Get
        End Property

        Friend Sub SetLoading(value As Boolean)
            _isLoading = value
        End Sub

        <Browsable(False), NonPersistent>
        Public ReadOnly Property IsDeleted As Boolean
            Get
                Return _session.IsDeletedObject(Me)
            End Get
        End Property

        <Browsable(False), NonPersistent>
        Public ReadOnly Property IsChanged As Boolean
            Get
                Return OldValues.Count > 0 OrElse _session.IsNewObject(Me)
            End Get
        End Property

        ''' <summary>Stores a new value in the field and reports the change; returns whether the value changed.</summary>
        Protected Function SetPropertyValue(Of T)(propertyName As String, ByRef propertyValueHolder As T, newValue As T) As Boolean
            Dim oldValue As T = propertyValueHolder
            If Object.Equals(oldValue, newValue) Then Return False
            propertyValueHolder = newValue
            OnChanged(propertyName, oldValue, newValue)
            Return True
        End Function

        Protected Function SetPropertyValue(propertyName As String, newValue As Object) As Boolean
            Dim oldValue As Object = Nothing
            CustomValues.TryGetValue(propertyName, oldValue)
            If Object.Equals(oldValue, newValue) Then Return False
            CustomValues(propertyName) = newValue
            OnChanged(propertyName, oldValue, newValue)
            Return True
        End Function

        Protected Function SetPropertyValue(Of T)(propertyName As String, newValue As T) As Boolean
            Return SetPropertyValue(propertyName, CObj(newValue))
        End Function

        Protected Function GetPropertyValue(propertyName As String) As Object
            Dim v As Object = Nothing
            CustomValues.TryGetValue(propertyName, v)
            Return v
        End Function

        Protected Function GetPropertyValue(Of T)(propertyName As String) As T
            Dim v = GetPropertyValue(propertyName)
            If v Is Nothing Then Return Nothing
            Return CType(v, T)
        End Function

        ''' <summary>
        ''' Delayed properties are read straight from the in-memory values here, with no separate
        ''' fetch on first access as XPO does for delayed members.
        ''' </summary>
        Protected Function GetDelayedPropertyValue(Of T)(propertyName As String) As T
            Return GetPropertyValue(Of T)(propertyName)
        End Function

        Protected Function GetDelayedPropertyValue(propertyName As String) As Object
            Return GetPropertyValue(propertyName)
        End Function

        Protected Function SetDelayedPropertyValue(Of T)(propertyName As String, newValue As T) As Boolean
            Return SetPropertyValue(propertyName, CObj(newValue))
        End Function

        Protected Function SetDelayedPropertyValue(propertyName As String, newValue As Object) As Boolean
            Return SetPropertyValue(propertyName, newValue)
        End Function

        Protected Overridable Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
            If Not _isLoading Then
                If Not OldValues.ContainsKey(propertyName) Then OldValues(propertyName) = oldValue
                Dim member = ClassInfo.FindMember(propertyName)
                If member IsNot Nothing AndAlso member.ReferenceType IsNot Nothing AndAlso member.IsAssociation Then
                    Dim other = member.GetAssociatedMember()
                    If other IsNot Nothing AndAlso other.IsAssociationList Then
                        Dim oldOwner = TryCast(oldValue, PersistentBase)
                        Dim newOwner = TryCast(newValue, PersistentBase)
                        If oldOwner IsNot Nothing Then oldOwner.LoadedCollection(other.Name)?.RemoveLoaded(Me)
                        If newOwner IsNot Nothing Then newOwner.LoadedCollection(other.Name)?.AddLoaded(Me)
                    End If
                End If
                _session.MarkChanged(Me)
            End If
            RaiseEvent Changed(Me, New ObjectChangeEventArgs(_session, Me, ObjectChangeReason.PropertyChanged, propertyName, oldValue, newValue))
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

        Protected Sub OnChanged(propertyName As String)
            OnChanged(propertyName, Nothing, Nothing)
        End Sub

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, New ObjectChangeEventArgs(_session, Me, ObjectChangeReason.Reset, Nothing, Nothing, Nothing))
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(String.Empty))
        End Sub

        Friend Sub RaiseReset()
            OnChanged()
        End Sub

        Public Function GetMemberValue(propertyName As String) As Object
            Dim m = ClassInfo.FindMember(propertyName)
            If m Is Nothing Then Return DevExpress.Data.Filtering.Helpers.CriteriaEvaluator.ReadPath(Me, propertyName, _session)
            If m.IsAliased Then Return EvaluateAlias(m.Name)
            Return m.GetValue(Me)
        End Function

        Public Sub SetMemberValue(propertyName As String, newValue As Object)
            ClassInfo.GetMember(propertyName).SetValue(Me, newValue)
        End Sub

        ''' <summary>Evaluates the PersistentAlias expression of a member on this object.</summary>
        Public Function EvaluateAlias(memberName As String) As Object
            Dim m = ClassInfo.GetMember(memberName)
            Dim expression = m.AliasExpression
            If expression Is Nothing Then Throw New InvalidOperationException(memberName & " has no PersistentAlias.")
            Return DevExpress.Xpo.DB.Helpers.SqliteStore.ConvertTo(EvaluateAliasValue(m), m.MemberType)
        End Function

        ''' <summary>The PersistentAlias value as its expression gives it, before the member's type is applied (what a query compares).</summary>
        Friend Function EvaluateAliasValue(m As XPMemberInfo) As Object
            Return New DevExpress.Data.Filtering.Helpers.CriteriaEvaluator(_session).Evaluate(Me, _session.ParseCached(m.AliasExpression))
        End Function

        Friend Function LoadedCollection(memberName As String) As XPBaseCollection
            Dim c As XPBaseCollection = Nothing
            _collections.TryGetValue(memberName, c)
            Return c
        End Function

        Friend Sub ForgetCollections()
            _collections.Clear()
        End Sub

        Protected Function GetCollection(Of T)(propertyName As String) As XPCollection(Of T)
            Dim c As XPBaseCollection = Nothing
            If Not _collections.TryGetValue(propertyName, c) Then
                c = New XPCollection(Of T)(_session, Me, ClassInfo.GetMember(propertyName))
                _collections(propertyName) = c
            End If
            Return DirectCast(c, XPCollection(Of T))
        End Function

        Protected Function GetCollection(propertyName As String) As XPCollection
            Dim c As XPBaseCollection = Nothing
            If Not _collections.TryGetValue(propertyName, c) Then
                Dim member = ClassInfo.GetMember(propertyName)
                c = New XPCollection(_session, Me, member)
                _collections(propertyName) = c
            End If
            Return DirectCast(c, XPCollection)
        End Function

        Public Overridable Sub Save()
            _session.Save(Me)
        End Sub

        Public Overridable Sub Delete()
            _session.Delete(Me)
        End Sub

        Public Overridable Sub Reload()
            _session.Reload(Me)
        End Sub

        Protected Overridable Sub OnLoading() Implements IXPObject.OnLoading
        End Sub
        Protected Overridable Sub OnLoaded() Implements IXPObject.OnLoaded
        End Sub
        Protected Overridable Sub OnSaving() Implements IXPObject.OnSaving
        End Sub
        Protected Overridable Sub OnSaved() Implements IXPObject.OnSaved
        End Sub
        Protected Overridable Sub OnDeleting() Implements IXPObject.OnDeleting
        End Sub
        Protected Overridable Sub OnDeleted() Implements IXPObject.OnDeleted
        End Sub

        Friend Sub CallLoading()
            OnLoading()
        End Sub
        Friend Sub CallLoaded()
            OnLoaded()
        End Sub
        Friend Sub CallSaving()
            OnSaving()
        End Sub
        Friend Sub CallSaved()
            OnSaved()
        End Sub
        Friend Sub CallDeleting()
            OnDeleting()
        End Sub
        Friend Sub CallDeleted()
            OnDeleted()
        End Sub
    End Class

    ''' <summary>A persistent object whose key is a member of the class.</summary>
    Public MustInherit Class XPBaseObject
        Inherits PersistentBase
        Implements IEditableObject

        Protected Sub New()
            MyBase.New()
        End Sub
        Protected Sub New(session As Session)
            MyBase.New(session)
        End Sub
        Protected Sub New(session As Session, classInfo As XPClassInfo)
            MyBase.New(session, classInfo)
        End Sub

        <Browsable(False), NonPersistent>
        Public Property AutoSaveOnEndEdit As Boolean = True

        Public Sub BeginEdit() Implements IEditableObject.BeginEdit
        End Sub

        ''' <summary>
        ''' CancelEdit does nothing in this stub, so edits made since BeginEdit stay on the object.
        ''' In XPO, CancelEdit discards the changes made since BeginEdit.
        ''' </summary>
        Public Sub CancelEdit() Implements IEditableObject.CancelEdit
        End Sub

        Public Sub EndEdit() Implements IEditableObject.EndEdit
            If AutoSaveOnEndEdit AndAlso Not TypeOf Session Is UnitOfWork Then Save()
        End Sub
    End Class

    ''' <summary>A persistent object with deferred deletion and optimistic locking by default.</summary>
    <NonPersistent>
    Public MustInherit Class XPCustomObject
        Inherits XPBaseObject
        Protected Sub New()
            MyBase.New()
        End Sub
        Protected Sub New(session As Session)
            MyBase.New(session)
        End Sub
        Protected Sub New(session As Session, classInfo As XPClassInfo)
            MyBase.New(session, classInfo)
        End Sub
    End Class

    ''' <summary>A persistent object without deferred deletion or optimistic locking.</summary>
    <NonPersistent>
    Public MustInherit Class XPLiteObject
        Inherits XPBaseObject
        Protected Sub New()
            MyBase.New()
        End Sub
        Protected Sub New(session As Session)
            MyBase.New(session)
        End Sub
        Protected Sub New(session As Session, classInfo As XPClassInfo)
            MyBase.New(session, classInfo)
        End Sub
    End Class

    ''' <summary>A persistent object keyed by an auto-generated integer OID.</summary>
    <NonPersistent>
    Public MustInherit Class XPObject
        Inherits XPCustomObject
        Private _oid As Integer = -1
        Protected Sub New()
            MyBase.New()
        End Sub
        Protected Sub New(session As Session)
            MyBase.New(session)
        End Sub
        Protected Sub New(session As Session, classInfo As XPClassInfo)
            MyBase.New(session, classInfo)
        End Sub
        <Key(True), Persistent("OID")>
        Public Property Oid As Integer
            Get
                Return _oid
            End Get
            Set(value As Integer)
                SetPropertyValue("Oid", _oid, value)
            End Set
        End Property
    End Class

End Namespace
