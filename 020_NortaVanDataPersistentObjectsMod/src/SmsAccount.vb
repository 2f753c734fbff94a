' Persists SMS account settings as an Account subtype mapped to the SmsAccounts table. It holds
' the provider, the sender names, the demo-mode switches, the API key and the channel. Each
' property stores its value through SetPropertyValue, which updates the backing field and raises
' XPO's change notification so the session knows the row must be saved. SmsLog and SmsMessage both
' hold references to these accounts.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("SmsAccounts")> <oTableCategorie(TableCategorie.Accounts)> _
Public Class SmsAccount
    Inherits Account

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' XPO calls AfterConstruction only for newly created objects, not for ones loaded from the
    ''' database, so defaults for new accounts belong here after the base call.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fProvider As SmsProvider
    Public Property Provider As SmsProvider
        Get
            Return fProvider
        End Get
        Set(ByVal value As SmsProvider)
            SetPropertyValue(Of SmsProvider)(NameOf(Provider), fProvider, value)
        End Set
    End Property
    Private fSender As String
    Public Property Sender As String
        Get
            Return fSender
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Sender), fSender, value)
        End Set
    End Property
    Private fDemoMode As Boolean
    Public Property DemoMode As Boolean
        Get
            Return fDemoMode
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(DemoMode), fDemoMode, value)
        End Set
    End Property
    ''' <summary>
    ''' DemoPhones is a plain string column of default size, and its format is not checked in this
    ''' class.
    ''' </summary>
    Private fDemoPhones As String
    Public Property DemoPhones As String
        Get
            Return fDemoPhones
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(DemoPhones), fDemoPhones, value)
        End Set
    End Property
    Private fApiKey As String
    ''' <summary>
    ''' Size(200) caps the column at 200 characters, and the value is tagged with the Password field
    ''' role.
    ''' </summary>
    <Size(200)> <oColumnRole(FieldRole.Password)>
    Public Property ApiKey As String
        Get
            Return fApiKey
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(ApiKey), fApiKey, value)
        End Set
    End Property

    Private fChannel As SmsChannel
    Public Property Channel As SmsChannel
        Get
            Return fChannel
        End Get
        Set(ByVal value As SmsChannel)
            SetPropertyValue(Of SmsChannel)(NameOf(Channel), fChannel, value)
        End Set
    End Property

    Private fViberSender As String
    Public Property ViberSender As String
        Get
            Return fViberSender
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(ViberSender), fViberSender, value)
        End Set
    End Property
End Class
