' Holds the settings of one mail account in the EmailAccounts table on top of what Account stores:
' names, SMTP, POP and IMAP hosts and ports, SSL use, a priority, a check interval and a demo
' recipient. Each property reads its private field and writes through SetPropertyValue, so XPO
' tracks every change until the session saves it. The constructor and AfterConstruction only pass
' through to the base class.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("EmailAccounts")> <oTableCategorie(TableCategorie.eMailAccounts)>
Public Class EmailAccount
    Inherits Account

    Private fFullName As String
    Private fDisplayName As String
    Private fSmtpServer As String
    ''' <summary>
    ''' Ports are UShort, so a stored value always lies between 0 and 65535, and converting a
    ''' negative or larger number to it fails with an overflow before the setter runs.
    ''' </summary>
    Private fSmtpPort As UShort
    Private fPopServer As String
    Private fPopPort As UShort
    Private fUseSSL As Boolean
    Private fPriority As UShort
    ''' <summary>
    ''' CheckEvery is a signed Short, unlike the port and priority fields, so it can hold negative
    ''' values; nothing in this class limits its range.
    ''' </summary>
    Private fCheckEvery As Short
    Private fImapServer As String
    Private fImapPort As UShort
    Private fUseIMAP As Boolean
    Private fDemoMode As Boolean
    Private fDemoRecipient As String

    Public Property FullName As String
        Get
            Return fFullName
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("FullName", fFullName, value)
        End Set
    End Property
    Public Property DisplayName As String
        Get
            Return fDisplayName
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DisplayName", fDisplayName, value)
        End Set
    End Property
    Public Property SmtpServer As String
        Get
            Return fSmtpServer
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SmtpServer", fSmtpServer, value)
        End Set
    End Property
    Public Property SmtpPort As UShort
        Get
            Return fSmtpPort
        End Get
        Set(value As UShort)
            SetPropertyValue(Of UShort)("SmtpPort", fSmtpPort, value)
        End Set
    End Property
    Public Property PopServer As String
        Get
            Return fPopServer
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("PopServer", fPopServer, value)
        End Set
    End Property
    Public Property PopPort As UShort
        Get
            Return fPopPort
        End Get
        Set(value As UShort)
            SetPropertyValue(Of UShort)("PopPort", fPopPort, value)
        End Set
    End Property
    Public Property UseSSL As Boolean
        Get
            Return fUseSSL
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("UseSSL", fUseSSL, value)
        End Set
    End Property
    Public Property Priority As UShort
        Get
            Return fPriority
        End Get
        Set(value As UShort)
            SetPropertyValue(Of UShort)("Priority", fPriority, value)
        End Set
    End Property
    Public Property CheckEvery As Short
        Get
            Return fCheckEvery
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("CheckEvery", fCheckEvery, value)
        End Set
    End Property
    Public Property ImapServer As String
        Get
            Return fImapServer
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("ImapServer", fImapServer, value)
        End Set
    End Property
    Public Property ImapPort As UShort
        Get
            Return fImapPort
        End Get
        Set(value As UShort)
            SetPropertyValue(Of UShort)("ImapPort", fImapPort, value)
        End Set
    End Property
    ''' <summary>
    ''' Rows that existed when the column was added read True, but a new EmailAccount starts with
    ''' False, since neither the constructor nor AfterConstruction sets fUseIMAP.
    ''' </summary>
    <ColumnDefaultValue(True)> Public Property UseIMAP As Boolean
        Get
            Return fUseIMAP
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("UseIMAP", fUseIMAP, value)
        End Set
    End Property
    Public Property DemoMode As Boolean
        Get
            Return fDemoMode
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("DemoMode", fDemoMode, value)
        End Set
    End Property
    ''' <summary>
    ''' DemoRecipient is plain text; nothing in this class checks that it is a valid address or that
    ''' it is set when DemoMode is True.
    ''' </summary>
    <oColumnRole(FieldRole.eMail)> Public Property DemoRecipient As String
        Get
            Return fDemoRecipient
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DemoRecipient", fDemoRecipient, value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        ' Only the base AfterConstruction runs, so a new account starts with zero ports, Nothing
        ' strings and every flag False.
        MyBase.AfterConstruction()
    End Sub

End Class
