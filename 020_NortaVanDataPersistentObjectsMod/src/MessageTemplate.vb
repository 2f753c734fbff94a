' Keeps a reusable message in the MessageTemplates table: a sender, a linked Query, separate
' bodies for SMS, e-mail and Viber, and a Phones setting. It shares its table category with
' EmailAccount. Each property writes through SetPropertyValue, so XPO tracks every change.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("MessageTemplates")> <oTableCategorie(TableCategorie.eMailAccounts)> Public Class MessageTemplate
    Inherits Auxiliary

    Private fSender As SmsSender
    Private fQuery As Query
    Private fSms As String
    Private feMail As String
    Private fViber As String
    Private fPhones As String

    ''' <summary>
    ''' Rows that existed when this column was added receive 0.
    ''' </summary>
    <ColumnDefaultValue(0)> Public Property Sender As SmsSender
        Get
            Return fSender
        End Get
        Set(value As SmsSender)
            SetPropertyValue(Of SmsSender)("Sender", fSender, value)
        End Set
    End Property
    ''' <summary>
    ''' NoForeignKey means the database does not check that the stored Query still exists, so
    ''' deleting a Query can leave a key here that no longer resolves.
    ''' </summary>
    <NoForeignKey> Public Property Query As Query
        Get
            Return fQuery
        End Get
        Set(value As Query)
            SetPropertyValue(Of Query)("Query", fQuery, value)
        End Set
    End Property
    ''' <summary>
    ''' Each channel body is an unlimited-size column, so a long SMS, HTML or Viber text is not cut
    ''' at the default string length.
    ''' </summary>
    <Size(-1)> <oColumnRole(FieldRole.vSmsBody)> Public Property Sms As String
        Get
            Return fSms
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Sms", fSms, value)
        End Set
    End Property
    <Size(-1)> <oColumnRole(FieldRole.vHtmlBody)> Public Property eMail As String
        Get
            Return feMail
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("eMail", feMail, value)
        End Set
    End Property
    <Size(-1)> <oColumnRole(FieldRole.vAddress)> Public Property Viber As String
        Get
            Return fViber
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Viber", fViber, value)
        End Set
    End Property
    ''' <summary>
    ''' Phones is stored as a string, yet its column default is the number 3, which rows that
    ''' existed when the column was created receive.
    ''' </summary>
    <oColumnRole(FieldRole.String, GetType(Phones), Nothing, Nothing, Nothing, False, True)> <ColumnDefaultValue(3)> Public Property Phones As String
        Get
            Return fPhones
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Phones", fPhones, value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
