' Records one SMS request/response exchange as a Log subtype in the SmsLogs table. It keeps the
' raw request and result text and references to the account and message involved.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("SmsLogs")> <oTableCategorie(TableCategorie.Logs, True)>
Public Class SmsLog
    Inherits Log

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fAccount As SmsAccount
    ''' <summary>
    ''' NoForeignKey stops XPO from creating a database constraint, so the database will not reject
    ''' a log row whose referenced account row is missing or has been removed.
    ''' </summary>
    <NoForeignKey>
    Public Property Account As SmsAccount
        Get
            Return fAccount
        End Get
        Set(ByVal value As SmsAccount)
            SetPropertyValue(Of SmsAccount)(NameOf(Account), fAccount, value)
        End Set
    End Property
    Private fRequest As String
    ''' <summary>
    ''' Size(-1) makes Request and Result unlimited columns, so full request and response bodies fit
    ''' without truncation.
    ''' </summary>
    <Size(-1), oColumnRole(FieldRole.Log)>
    Public Property Request As String
        Get
            Return fRequest
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Request), fRequest, value)
        End Set
    End Property
    Private fResult As String
    <Size(-1), oColumnRole(FieldRole.Log)>
    Public Property Result As String
        Get
            Return fResult
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Result), fResult, value)
        End Set
    End Property
    Private fMessage As SmsMessage
    <NoForeignKey>
    Public Property Message As SmsMessage
        Get
            Return fMessage
        End Get
        Set(ByVal value As SmsMessage)
            SetPropertyValue(Of SmsMessage)(NameOf(Message), fMessage, value)
        End Set
    End Property
End Class
