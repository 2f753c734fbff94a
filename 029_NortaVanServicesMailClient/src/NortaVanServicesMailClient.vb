' Keeps the settings of mail accounts, sends MimeKit messages through SMTP with MailKit, and can
' poll an IMAP inbox on a Windows Forms timer. An Account is built either from explicit values or
' from a persistent EmailAccount row, and the row form also keeps that row's XPO session. Callers
' put accounts into the shared MailHelper.Accounts list and then send by account Guid, and
' MailHelper looks up the matching Account and hands the work to it. In demo mode the first To
' address of each message is replaced before sending.
Imports MimeKit
Imports MailKit
Imports MailKit.Net.Pop3
Imports MailKit.Net.Imap
Imports MailKit.Net.Smtp
Imports MailKit.Security
Imports System.Threading
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.PersistentObjects.Extensions
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates

Public Class Account

    ''' <summary>
    ''' Created only when CheckEvery is above zero, so with zero or a negative value this stays
    ''' Nothing and the inbox is never polled automatically.
    ''' </summary>
    Private WithEvents Timer As System.Windows.Forms.Timer

    Private _id As Guid

    Private _userName As String

    Private _pass As String

    Private _displayName As String
    ''' <summary>
    ''' Host names are held as Object and converted with CStr when a client connects.
    ''' </summary>
    Private _popServer As Object

    Private _imapServer As Object

    Private _smtpServer As Object

    Private _popPort As UInt16

    Private _smtpPort As UInt16

    Private _imapPort As UInt16

    Private _useIMAP As Boolean

    Private _useSSL As Boolean

    ''' <summary>
    ''' Set only by the constructor that takes an EmailAccount row; LogMails depends on it.
    ''' </summary>
    Private _session As Session

    Private _Priority As UInt16
    Private _CheckEvery As Short
    Private _DemoMode As Boolean
    Private _DemoRecipient As String
    ''' <summary>
    ''' DemoMode defaults to True, so a caller must pass False explicitly for mail to reach its real
    ''' recipients; CheckEvery is a poll interval in minutes.
    ''' </summary>
    Sub New(ByVal id As Guid, ByVal UserName As String, ByVal Pass As String, ByVal DisplayName As String, ByVal PopServer As String, ByVal PopPort As UInt16, ByVal ImapServer As String, ByVal ImapPort As UInt16, ByVal SmtpServer As String, ByVal SmtpPort As UInt16, ByVal UseSSL As Boolean, ByVal UseIMAP As Boolean, Optional ByVal CheckEvery As Short = 0, Optional DemoMode As Boolean = True, Optional ByVal DemoRecipient As String = "demo.recipient@mailbox.example")
        Me._id = id
        Me._userName = UserName
        Me._pass = Pass
        Me._displayName = DisplayName
        Me._popServer = PopServer
        Me._popPort = PopPort
        Me._imapServer = ImapServer
        Me._imapPort = ImapPort
        Me._smtpServer = SmtpServer
        Me._smtpPort = SmtpPort
        Me._useSSL = UseSSL
        Me._useIMAP = UseIMAP
        Me._CheckEvery = CheckEvery
        Me._DemoMode = DemoMode
        Me._demoRecipient = DemoRecipient
        If CheckEvery > 0 Then
            Me.Timer = New System.Windows.Forms.Timer
            Me.Timer.Enabled = True
            ' Minutes are converted to milliseconds, for example CheckEvery 5 gives 5 * 60 * 1000
            ' = 300000.
            Me.Timer.Interval = CheckEvery * 60 * 1000
            AddHandler Me.Timer.Tick, AddressOf Timer_Tick
        End If
    End Sub

    ''' <summary>
    ''' Copies every setting from the persistent row and keeps its Session, which makes LogMails
    ''' return True.
    ''' </summary>
    Sub New(ByVal Row As EmailAccount)
        Me._session = Row.Session
        Me._id = Row.OID
        Me._userName = Row.UserName
        Me._pass = Row.Password
        Me._displayName = Row.DisplayName
        Me._popServer = Row.PopServer
        Me._popPort = Row.PopPort
        Me._imapServer = Row.ImapServer
        Me._imapPort = Row.ImapPort
        Me._useIMAP = Row.UseIMAP
        Me._smtpServer = Row.SmtpServer
        Me._smtpPort = Row.SmtpPort
        Me._useSSL = Row.UseSSL
        Me._checkEvery = Row.CheckEvery
        Me._DemoMode = Row.DemoMode
        Me._demoRecipient = Row.DemoRecipient
        ' This reads the CheckEvery property, which reflects the value assigned from the row just
        ' above.
        If CheckEvery > 0 Then
            Me.Timer = New System.Windows.Forms.Timer
            Me.Timer.Enabled = True
            Me.Timer.Interval = CheckEvery * 60 * 1000
            AddHandler Me.Timer.Tick, AddressOf Timer_Tick
        End If
    End Sub

    ReadOnly Property Session As Session
        Get
            Return Me._session
        End Get
    End Property
    ReadOnly Property ID As Guid
        Get
            Return Me._id
        End Get
    End Property
    ReadOnly Property UserName As String
        Get
            Return Me._userName
        End Get
    End Property
    ReadOnly Property Pass As String
        Get
            Return Me._pass
        End Get
    End Property
    ReadOnly Property DisplayName As String
        Get
            Return Me._displayName
        End Get
    End Property
    ReadOnly Property PopServer As Object
        Get
            Return Me._popServer
        End Get
    End Property
    ReadOnly Property PopPort As UInt16
        Get
            Return Me._popPort
        End Get
    End Property
    ReadOnly Property ImapServer As Object
        Get
            Return Me._imapServer
        End Get
    End Property
    ReadOnly Property ImapPort As UInt16
        Get
            Return Me._imapPort
        End Get
    End Property
    ReadOnly Property SmtpServer As Object
        Get
            Return Me._smtpServer
        End Get
    End Property
    ReadOnly Property SmtpPort As UInt16
        Get
            Return Me._smtpPort
        End Get
    End Property
    ReadOnly Property UseIMAP As Boolean
        Get
            Return Me._useIMAP
        End Get
    End Property
    ReadOnly Property UseSSL As Boolean
        Get
            Return Me._useSSL
        End Get
    End Property

    ReadOnly Property Priority As UInt16
        Get
            Return Me._Priority
        End Get
    End Property
    ReadOnly Property CheckEvery As Short
        Get
            Return Me._CheckEvery
        End Get
    End Property
    ''' <summary>
    ''' True only for accounts built from a row whose Session is not Nothing.
    ''' </summary>
    ReadOnly Property LogMails As Boolean
        Get
            Return Not Object.Equals(Me.Session, Nothing)
        End Get
    End Property
    ReadOnly Property DemoMode As Boolean
        Get
            Return Me._DemoMode
        End Get
    End Property
    ReadOnly Property DemoRecipient As String
        Get
            Return Me._DemoRecipient
        End Get
    End Property

    ''' <summary>
    ''' Sends one message over its own connection and returns True only if connect, authenticate,
    ''' send and disconnect all succeed.
    ''' </summary>
    Public Function SendMail(ByVal Message As MimeMessage) As Boolean
        Dim ok As Boolean = False
        If Me.DemoMode Then
            ' Requires at least one To entry that is a MailboxAddress; this runs outside the Try,
            ' so an empty list or a group address throws to the caller instead of returning False.
            CType(Message.To(0), MailboxAddress).Address = Me.DemoRecipient
        End If
        Try
            Using client = New SmtpClient()
                ' The lambda compares the reported errors with None, so the server certificate is
                ' accepted only when validation found no policy errors.
                client.ServerCertificateValidationCallback = Function(s, c, h, z) z = SslPolicyErrors.None
                ' SslOnConnect starts TLS immediately, so SmtpPort must be a port that expects
                ' implicit TLS.
                client.Connect(CStr(Me.SmtpServer), Me.SmtpPort, SecureSocketOptions.SslOnConnect)
                client.Authenticate(Me.UserName, Me.Pass)
                client.Send(Message)
                client.Disconnect(True)
                ok = True
            End Using
        Catch ex As Exception
        End Try
        ' Any exception inside the Try is swallowed and leaves ok False.
        Return ok
    End Function

    ''' <summary>
    ''' Sends a batch over a single authenticated connection instead of reconnecting for each
    ''' message.
    ''' </summary>
    Public Function SendMail(ByVal Messages As List(Of MimeMessage)) As Boolean
        Dim ok As Boolean = False
        Try
            Using client = New SmtpClient()
                client.ServerCertificateValidationCallback = Function(s, c, h, z) z = SslPolicyErrors.None
                client.Connect(CStr(Me.SmtpServer), Me.SmtpPort, SecureSocketOptions.SslOnConnect)
                client.Authenticate(Me.UserName, Me.Pass)
                For Each m In Messages
                    Try
                        If Me.DemoMode Then
                            CType(CType(m.To(0), MailboxAddress), MailboxAddress).Address = Me.DemoRecipient
                        End If
                        client.Send(m)
                    Catch ex As Exception
                        ' A failed message is skipped without ending the batch, so the remaining
                        ' messages are still tried.
                        Continue For
                    End Try
                    ' ok becomes True once any message is sent, so a True result means at least
                    ' one message went out, not that all of them did.
                    ok = True
                Next
                client.Disconnect(True)
            End Using
        Catch ex As Exception
            ' A connect, authenticate or disconnect failure reports False, even if some messages
            ' were already sent.
            ok = False
        End Try
        Return ok
    End Function

    ''' <summary>
    ''' Runs on the UI thread and calls SynchMessages synchronously, so the form waits until the
    ''' IMAP session ends.
    ''' </summary>
    Private Sub Timer_Tick(sender As Object, e As EventArgs)
        Me.SynchMessages()
    End Sub

    ''' <summary>
    ''' Opens the inbox read-write, downloads every message in full by index and checks each one for
    ''' a fixed subject; it has no Try, so connection errors propagate to the caller or the timer.
    ''' </summary>
    Public Sub SynchMessages()
        Using client = New ImapClient()
            client.ServerCertificateValidationCallback = Function(s, c, ch, e) e = SslPolicyErrors.None
            client.Connect(CStr(Me.ImapServer), Me.ImapPort, SecureSocketOptions.SslOnConnect)
            client.Authenticate(Me.UserName, Me.Pass)
            client.Inbox.Open(FolderAccess.ReadWrite)
            ' Indexes run from 0 to Count - 1, so an empty inbox skips the loop and goes straight
            ' to closing.
            For i As Integer = 0 To client.Inbox.Count - 1
                Dim m = client.Inbox.GetMessage(i)
                ' The Contains check runs first because AndAlso short-circuits, so messages
                ' without a Subject header are never compared.
                If m.Headers.Contains("Subject") AndAlso m.Headers.Item("Subject") = "Απόδειξη συναλλαγής" Then
                    Dim b As MimeEntity = m.Body
                End If
            Next
            client.Inbox.Close()
            client.Disconnect(True)
        End Using
    End Sub

End Class

''' <summary>
''' Routes send requests to the registered Account with the given Guid.
''' </summary>
Public Class MailHelper
    ''' <summary>
    ''' A shared list that holds accounts for the whole process; each lookup depends on accounts
    ''' having been added here first.
    ''' </summary>
    Public Shared Accounts As New List(Of Account)
    Public Shared Function SendMail(ByVal Account As Guid, ByVal Message As MimeMessage) As Boolean
        Dim ok As Boolean = False
        ' FirstOrDefault picks the first account with a matching ID, so duplicate IDs resolve to
        ' the earliest one, and an unknown ID yields Nothing and a False result.
        Dim acc As Account = (From o In MailHelper.Accounts Where o.ID = Account Select o).FirstOrDefault
        If Not Object.Equals(acc, Nothing) Then
            ok = acc.SendMail(Message)
        End If
        Return ok
    End Function
    Public Shared Function SendMail(ByVal Account As Guid, ByVal Messages As List(Of MimeMessage)) As Boolean
        Dim ok As Boolean = False
        Dim acc As Account = (From o In MailHelper.Accounts Where o.ID = Account Select o).FirstOrDefault
        If Not Object.Equals(acc, Nothing) Then
            ok = acc.SendMail(Messages)
        End If
        Return ok
    End Function
    ''' <summary>
    ''' Returns Nothing when no registered account has this ID.
    ''' </summary>
    Public Shared Function Account(ByVal id As Guid) As Account
        Dim acc As Account = (From a In MailHelper.Accounts Where a.ID = id Select a).FirstOrDefault
        Return acc
    End Function
End Class
