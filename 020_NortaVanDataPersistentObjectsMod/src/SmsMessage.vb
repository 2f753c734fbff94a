' Persists each individual SMS message as a Message subtype in the SmsMessages table, with its
' sender, recipient phone, status, account, channel and two text bodies. SmsLog rows point back at
' these messages. SmsCampain counts Message objects by their Campain value.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
<Persistent("SmsMessages")>
<oTableCategorie(TableCategorie.Logs2, True)>
<oEntryMethod(EntryMethod.Browse)>
Public Class SmsMessage
    Inherits Message


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' AfterConstruction runs only for new objects, so any defaults for a fresh message would go
    ''' here after the base call.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    Private fSender As String
    Public Property Sender As String
        Get
            Return fSender
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Sender), fSender, value)
        End Set
    End Property

    Private fPhone As String
    <oColumnRole(FieldRole.Phone, FieldRole.Browse)>
    Public Property Phone As String
        Get
            Return fPhone
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Phone), fPhone, value)
        End Set
    End Property
    Private fStatus As SmsMsgStatus
    <oColumnRole(FieldRole.Status, GetType(SmsMsgStatus), Nothing, Nothing, Nothing, True, True)>
    Public Property Status As SmsMsgStatus
        Get
            Return fStatus
        End Get
        Set(ByVal value As SmsMsgStatus)
            SetPropertyValue(Of SmsMsgStatus)(NameOf(Status), fStatus, value)
        End Set
    End Property


    Private fAccount As SmsAccount
    ''' <summary>
    ''' Because there is no foreign key, the database does not require the account row to exist, so
    ''' a message row can remain after its account is gone.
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

    Private fContent As String
    ''' <summary>
    ''' Content and vContent are both unlimited text columns, so neither body is truncated by the
    ''' schema.
    ''' </summary>
    <Size(-1), oColumnRole(FieldRole.Note)>
    Public Property Content As String
        Get
            Return fContent
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Content), fContent, value)
        End Set
    End Property

    Private fvContent As String
    <Size(-1), oColumnRole(FieldRole.Note)>
    Public Property vContent As String
        Get
            Return fvContent
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(vContent), fvContent, value)
        End Set
    End Property

    ''' <summary>
    ''' Channel is stored on the message itself, separate from the Channel values held on SmsAccount
    ''' and SmsCampain.
    ''' </summary>
    Private fChannel As SmsChannel
    Public Property Channel As SmsChannel
        Get
            Return fChannel
        End Get
        Set(ByVal value As SmsChannel)
            SetPropertyValue(Of SmsChannel)(NameOf(Channel), fChannel, value)
        End Set
    End Property
End Class
