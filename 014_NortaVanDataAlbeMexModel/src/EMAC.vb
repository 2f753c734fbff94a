' Persists the settings of one mail account: account, user and display names, a password, SMTP and
' POP server names with their ports, an SSL flag, a priority, a default flag and a check interval.
' All string settings use Size(-1), so they map to unlimited text columns and none is cut to a
' fixed length. The class does no mail work itself; it only holds and saves these values.
' Optimistic locking is off, so when two sessions edit the same account, the later save replaces
' the earlier values without a conflict.
Imports DevExpress.Xpo

<OptimisticLocking(False)>
Public Class EMAC
    Inherits XPCustomObject

    Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
    Private fEMAC_ID As Guid
    <Key(True), DevExpress.Xpo.ColumnDbDefaultValue("(newid())")>
    Public Property EMAC_ID As Guid
        Get
            Return fEMAC_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(EMAC_ID),fEMAC_ID,value)
        End Set
    End Property
    Private fAccount As String
    <Size(-1)>
    Property Account As String
        Get
            Return fAccount
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Account), fAccount, value)
        End Set
    End Property
    Private fUserName As String
    <Size(-1)>
    Property UserName As String
        Get
            Return fUserName
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(UserName), fUserName, value)
        End Set
    End Property
    Private fDisplayName As String
    <Size(-1)>
    Property DisplayName As String
        Get
            Return fDisplayName
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DisplayName), fDisplayName, value)
        End Set
    End Property
    Private fPassword As String
    <Size(-1)>
    Property Password As String
        Get
            Return fPassword
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Password), fPassword, value)
        End Set
    End Property
    Private fSmtpServer As String
    <Size(-1)>
    Property SmtpServer As String
        Get
            Return fSmtpServer
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(SmtpServer), fSmtpServer, value)
        End Set
    End Property
    Private fSmtpPort As Int16
    ''' <summary>
    ''' Ports are Short, so they range from -32768 to 32767. A port such as 587 or 995 fits, but
    ''' 50000 cannot be assigned without overflow, and the same holds for PopPort.
    ''' </summary>
    Property SmtpPort As Short
        Get
            Return fSmtpPort
        End Get
        Set(value As Short)
            SetPropertyValue(NameOf(SmtpPort), fSmtpPort, value)
        End Set
    End Property
    Private fPopServer As String
    <Size(-1)>
    Property PopServer As String
        Get
            Return fPopServer
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PopServer), fPopServer, value)
        End Set
    End Property
    Private fPopPort As Int16
    Property PopPort As Short
        Get
            Return fPopPort
        End Get
        Set(value As Short)
            SetPropertyValue(NameOf(PopPort), fPopPort, value)
        End Set
    End Property
    Private fUseSSL As Boolean
    ''' <summary>
    ''' One flag covers both the SMTP and the POP connection, with no separate setting per server.
    ''' </summary>
    Property UseSSL As Boolean
        Get
            Return fUseSSL
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(UseSSL), fUseSSL, value)
        End Set
    End Property
    Private fPriority As Int16
    Property Priority As Short
        Get
            Return fPriority
        End Get
        Set(value As Short)
            SetPropertyValue(NameOf(Priority), fPriority, value)
        End Set
    End Property
    Private fUseAsDefault As Boolean
    ''' <summary>
    ''' Each account keeps its own flag, and setting it here does not clear it on other EMAC rows.
    ''' </summary>
    Property UseAsDefault As Boolean
        Get
            Return fUseAsDefault
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(UseAsDefault), fUseAsDefault, value)
        End Set
    End Property
    Private fCheckEvery As Int16
    ''' <summary>
    ''' Stored as a Short with no range check, so a negative value is saved as given.
    ''' </summary>
    Property CheckEvery As Short
        Get
            Return fCheckEvery
        End Get
        Set(value As Short)
            SetPropertyValue(NameOf(CheckEvery), fCheckEvery, value)
        End Set
    End Property
End Class
