' Records phone calls in CallLogs, one row per call. Each row stores the VoIP account, direction,
' date, state, call and caller identifiers, matched customer, ring and talk times, and the PC
' involved. Indexes on Account, DoDate, CallState, CallerID, Customer and PC support lookups and
' filters on those columns. Every reference is marked NoForeignKey, so log rows can be written and
' kept without any database constraint to the referenced tables.
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Core.General
Imports DevExpress.Xpo

<Persistent("CallLogs"), oTableCategorie(TableCategorie.Customers, True), oEntryMethod(EntryMethod.Popup)>
Public Class CallLog
    Inherits GuidBase

#Region "Constructors"
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region

#Region "Account"
    Private fAccount As VoipAccount
    ''' <summary>
    ''' The index keeps lookups by account fast, while NoForeignKey means the database does not
    ''' enforce that the account still exists.
    ''' </summary>
    <NoForeignKey, Indexed>
    Public Property Account As VoipAccount
        Get
            Return fAccount
        End Get
        Set(value As VoipAccount)
            SetPropertyValue(NameOf(Account), fAccount, value)
        End Set
    End Property
#End Region

#Region "Direction"
    Private fDirection As CallDirection
    Public Property Direction As CallDirection
        Get
            Return fDirection
        End Get
        Set(value As CallDirection)
            SetPropertyValue(NameOf(Direction), fDirection, value)
        End Set
    End Property
#End Region

#Region "DoDate"
    Private fDoDate As Date
    ''' <summary>
    ''' Indexed so that queries by date range avoid scanning the whole log table.
    ''' </summary>
    <Indexed>
    Public Property DoDate As Date
        Get
            Return fDoDate
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DoDate), fDoDate, value)
        End Set
    End Property
#End Region

#Region "CallState"
    Private fCallState As CallState
    <Indexed>
    Public Property CallState As CallState
        Get
            Return fCallState
        End Get
        Set(value As CallState)
            SetPropertyValue(NameOf(CallState), fCallState, value)
        End Set
    End Property
#End Region

#Region "CallID"
    Private fCallID As String
    ''' <summary>
    ''' Unlike CallerID, this column has no index, so searching by CallID reads every row.
    ''' </summary>
    Public Property CallID As String
        Get
            Return fCallID
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CallID), fCallID, value)
        End Set
    End Property
#End Region

#Region "CallerID"
    Private fCallerID As String
    <Indexed>
    Public Property CallerID As String
        Get
            Return fCallerID
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CallerID), fCallerID, value)
        End Set
    End Property
#End Region

#Region "Customer"
    Private fCustomer As Customer
    ''' <summary>
    ''' A reference that may be Nothing. It is indexed for per-customer call history and has no
    ''' foreign key constraint.
    ''' </summary>
    <NoForeignKey, Indexed>
    Public Property Customer As Customer
        Get
            Return fCustomer
        End Get
        Set(value As Customer)
            SetPropertyValue(NameOf(Customer), fCustomer, value)
        End Set
    End Property
#End Region

#Region "RingTime"
    Private fRingTime As Date
    ''' <summary>
    ''' Stored as a full Date, like TalkTime; this class does no arithmetic between RingTime,
    ''' TalkTime and DoDate.
    ''' </summary>
    <oColumnRole(FieldRole.DateTime)>
    Public Property RingTime As Date
        Get
            Return fRingTime
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(RingTime), fRingTime, value)
        End Set
    End Property
#End Region

#Region "TalkTime"
    Private fTalkTime As Date
    <oColumnRole(FieldRole.DateTime)>
    Public Property TalkTime As Date
        Get
            Return fTalkTime
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(TalkTime), fTalkTime, value)
        End Set
    End Property
#End Region

#Region "PC"
    Private fPC As PC
    ''' <summary>
    ''' Indexed with no constraint, like the other references, so calls can be grouped by PC.
    ''' </summary>
    <NoForeignKey, Indexed>
    Public Property PC As PC
        Get
            Return fPC
        End Get
        Set(value As PC)
            SetPropertyValue(NameOf(PC), fPC, value)
        End Set
    End Property
#End Region

End Class
