' Defines three persisted XPO classes for tracking issues. Issue holds the record itself, and
' IssueTask and IssueMember hang off it through two named associations. Each association is
' declared twice: once as a collection on Issue and once as an Issue reference on the child. XPO
' pairs the two ends only because their association names match exactly. Every setter goes through
' SetPropertyValue, so the owning Session tracks each change and saves it on commit. No property
' validates or derives anything.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

<Persistent("Issues")>
Public Class Issue
    Inherits GuidBase

    Private fCustomer As Customer
    ''' <summary>
    ''' Collection end of the task association. GetCollection builds it on first access from the
    ''' IssueTask rows whose Issue points here. It is not marked Aggregated, so XPO does not cascade
    ''' the deletion of an issue to its tasks.
    ''' </summary>
    <Association("IssueTaskReferencesIssue"), oColumnRole(FieldRole.Editable)>
    Public ReadOnly Property IssueTasks As XPCollection(Of IssueTask)
        Get
            Return GetCollection(Of IssueTask)("IssueTasks")
        End Get
    End Property

    <Association("IssueMemberReferencesIssue"), oColumnRole(FieldRole.Editable)>
    Public ReadOnly Property IssueMembers As XPCollection(Of IssueMember)
        Get
            Return GetCollection(Of IssueMember)("IssueMembers")
        End Get
    End Property
    ''' <summary>
    ''' Plain reference with no Association attribute, so Customer keeps no matching collection of
    ''' its issues.
    ''' </summary>
    Public Property Customer As Customer
        Get
            Return fCustomer
        End Get
        Set
            SetPropertyValue(Of Customer)(NameOf(Customer), fCustomer, Value)
        End Set
    End Property
    Private fDay As Date
    Public Property Day As Date
        Get
            Return fDay
        End Get
        Set
            SetPropertyValue(Of Date)(NameOf(Day), fDay, Value)
        End Set
    End Property

    Private fTitle As String
    Public Property Title As String
        Get
            Return fTitle
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Title), fTitle, Value)
        End Set
    End Property

    Private fDescription As String
    <Size(-1), oColumnRole(FieldRole.Remark)>
    Public Property Description As String
        Get
            Return fDescription
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Description), fDescription, Value)
        End Set
    End Property

    Private fRemarks As String
    <Size(-1), oColumnRole(FieldRole.Remark)>
    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Remarks), fRemarks, Value)
        End Set
    End Property

    Private fPercentage As UShort
    ''' <summary>
    ''' The role attribute carries 1, 100 and 1, but the setter stores any UShort value (0 to 65535)
    ''' unchanged. Any limit comes from whatever code reads the role.
    ''' </summary>
    <oColumnRole(FieldRole.Scale, 1, 100, 1)>
    Public Property Percentage As UShort
        Get
            Return fPercentage
        End Get
        Set
            SetPropertyValue(Of UShort)(NameOf(Percentage), fPercentage, Value)
        End Set
    End Property

    Private fDeadline As Date
    Public Property Deadline As Date
        Get
            Return fDeadline
        End Get
        Set
            SetPropertyValue(Of Date)(NameOf(Deadline), fDeadline, Value)
        End Set
    End Property

    Private fClosed As Boolean
    Public Property Closed As Boolean
        Get
            Return fClosed
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(Closed), fClosed, Value)
        End Set
    End Property

    Private fPriority As Priorities
    Public Property Priority As Priorities
        Get
            Return fPriority
        End Get
        Set
            SetPropertyValue(Of Priorities)(NameOf(Priority), fPriority, Value)
        End Set
    End Property

    Private fStatus As IssueStatus
    Public Property Status As IssueStatus
        Get
            Return fStatus
        End Get
        Set
            SetPropertyValue(Of IssueStatus)(NameOf(Status), fStatus, Value)
        End Set
    End Property

    Private fOrder As Long
    ''' <summary>
    ''' ColumnDefaultValue is a database column default, used to fill existing rows when the column
    ''' is added. The brackets escape the identifier, and NameOf([Order]) still yields Order for
    ''' change notification.
    ''' </summary>
    <ColumnDefaultValue(0)>
    Public Property [Order] As Long
        Get
            Return fOrder
        End Get
        Set
            SetPropertyValue(Of Long)(NameOf([Order]), fOrder, Value)
        End Set
    End Property

    ''' <summary>
    ''' Binds the object to Session.DefaultSession. XPO refuses references between objects of
    ''' different sessions, so an issue built here cannot be linked to tasks or customers loaded
    ''' through another session.
    ''' </summary>
    Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' XPO calls AfterConstruction only for newly created objects, not for loaded ones, so it is
    ''' the place for initial values. Here it sets none, and every field starts at its type's
    ''' default.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

''' <summary>
''' Unlike the other two classes, this one derives from XPObject and is keyed by an auto-incremented
''' integer Oid. OptimisticLocking(False) drops the lock-version column, so concurrent saves
''' overwrite each other instead of raising a lock conflict.
''' </summary>
<Persistent("IssueMembers"), OptimisticLocking(False)>
Public Class IssueMember
    Inherits XPObject

    Private fIssue As Issue

    <Association("IssueMemberReferencesIssue")>
    Public Property Issue As Issue
        Get
            Return fIssue
        End Get
        Set
            SetPropertyValue(Of Issue)(NameOf(Issue), fIssue, Value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as free text, not as a reference to the Customer class that Issue.Customer uses.
    ''' </summary>
    Private fCustomer As String
    Public Property Customer As String
        Get
            Return fCustomer
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Customer), fCustomer, Value)
        End Set
    End Property

    Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

<Persistent("IssueTasks")>
Public Class IssueTask
    Inherits GuidBase

    Private fIssue As Issue

    ''' <summary>
    ''' The name must equal the one on Issue.IssueTasks; if the two differ, XPO treats the ends as
    ''' unrelated associations.
    ''' </summary>
    <Association("IssueTaskReferencesIssue")>
    Public Property Issue As Issue
        Get
            Return fIssue
        End Get
        Set
            SetPropertyValue(Of Issue)(NameOf(Issue), fIssue, Value)
        End Set
    End Property

    Private fChecked As Boolean
    Public Property Checked As Boolean
        Get
            Return fChecked
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(Checked), fChecked, Value)
        End Set
    End Property
    Private fDescription As String
    <Size(-1), oColumnRole(FieldRole.Remark)>
    Public Property Description As String
        Get
            Return fDescription
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Description), fDescription, Value)
        End Set
    End Property

    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
