' Persists an SMS campaign as a Campain subtype in the SmsCampains table, with its channel,
' sender, two message texts, a fallback flag and a phone list. Messages are linked to a campaign
' through their Campain value rather than an association collection. Items counts those messages
' on demand with a free-join query that is evaluated through EvaluateAlias.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("SmsCampains")>
Public Class SmsCampain
    Inherits Campain

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fChannel As SmsChannel
    Public Property Channel As SmsChannel
        Get
            Return fChannel
        End Get
        Set(ByVal value As SmsChannel)
            SetPropertyValue(Of SmsChannel)(NameOf(Channel), fChannel, value)
        End Set
    End Property
    Private fSmsSender As SmsSender
    Public Property SmsSender As SmsSender
        Get
            Return fSmsSender
        End Get
        Set(ByVal value As SmsSender)
            SetPropertyValue(Of SmsSender)(NameOf(SmsSender), fSmsSender, value)
        End Set
    End Property

    Private fMessage As String
    ''' <summary>
    ''' Unlimited size maps Message, and vMessage below, to large text columns, so the schema puts
    ''' no limit on message length.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), oColumnRole(FieldRole.Note)>
    Public Property Message As String
        Get
            Return fMessage
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Message), fMessage, value)
        End Set
    End Property
    Private fvMessage As String
    <Size(SizeAttribute.Unlimited), oColumnRole(FieldRole.Note)>
    Public Property vMessage As String
        Get
            Return fvMessage
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(vMessage), fvMessage, value)
        End Set
    End Property
    Private fFallback As Boolean
    Public Property Fallback As Boolean
        Get
            Return fFallback
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Fallback), fFallback, value)
        End Set
    End Property

    Private fPhones As String
    ''' <summary>
    ''' ColumnDefaultValue sets the database-side default for the column. The phones are kept as one
    ''' string and tagged with the Phone role using the Phones type.
    ''' </summary>
    <ColumnDefaultValue(3), oColumnRole(FieldRole.Phone, GetType(NortaVan.Core.General.Phones), Nothing, Nothing, Nothing, False, True)>
    Public Property Phones As String
        Get
            Return fPhones
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Phones), fPhones, value)
        End Set
    End Property

    ''' <summary>
    ''' The free join scans Message objects whose Campain equals this campaign's OID, where ^ refers
    ''' to this outer campaign. With three messages pointing at the campaign Items returns 3, and
    ''' with none it returns 0.
    ''' </summary>
    <PersistentAlias("[<Message>][[^.OID] = [Campain]].Count()")>
    Public ReadOnly Property Items As Integer
        Get
            Return CInt(EvaluateAlias(NameOf(Items)))
        End Get
    End Property
End Class
