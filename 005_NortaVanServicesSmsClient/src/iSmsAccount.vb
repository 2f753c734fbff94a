Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model

''' <summary>
''' A stored SmsAccount ready to send: sends through the account's provider, keeps each exchange
''' in an SmsLog and reads the delivery reports.
''' </summary>
Public Class iSmsAccount

    ''' <summary>
    ''' A delivery report: the message id, its status, and the provider's own status word.
    ''' </summary>
    Public Class CheckResults
        Public ReadOnly Property ID As String
        Public ReadOnly Property Status As SmsMsgStatus
        Public ReadOnly Property Text As String

        Public Sub New(ID As String, Status As SmsMsgStatus, Text As String)
            Me.ID = ID
            Me.Status = Status
            Me.Text = Text
        End Sub
    End Class

    Public ReadOnly Property Account As SmsAccount

    Public Sub New(Account As SmsAccount)
        Me.Account = Account
    End Sub

    Public ReadOnly Property Provider As SmsProvider
        Get
            Return Account.Provider
        End Get
    End Property

    Public ReadOnly Property Sender As String
        Get
            Return Account.Sender
        End Get
    End Property

    Public ReadOnly Property DemoMode As Boolean
        Get
            Return Account.DemoMode
        End Get
    End Property

    Public ReadOnly Property DemoPhone As String
        Get
            Return Account.DemoPhones
        End Get
    End Property

    Public ReadOnly Property UserName As String
        Get
            Return Account.UserName
        End Get
    End Property

    Private Function Client(Provider As SmsProvider) As ProviderClient
        Return ProviderClient.For(Provider, Account.UserName, Account.Password, Account.ApiKey)
    End Function

    ''' <summary>
    ''' Sends Content (and vContent on the account's Viber channels) to the comma-separated numbers
    ''' of Phone. Item1 is the provider's message id (one per number, joined by commas), or the
    ''' SendSmsException that tells why it failed; Item2 is the SmsLog of the exchange, in Session.
    ''' </summary>
    Public Function Send(Session As Session, Sender As String, Phone As String, Content As String, vContent As String, Flash As Boolean, SendAt As Date) As Tuple(Of Object, SmsLog)
        Dim log As New SmsLog(Session) With {.Account = Session.GetObjectByKey(Of SmsAccount)(Account.OID)}
        Dim result As Object
        Dim sending As ProviderClient = Nothing
        Try
            sending = Client(Provider)
            Dim phones = If(Phone, "").Split({","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(p) p.Trim).Where(Function(p) p <> "").ToArray
            If phones.Length = 0 Then Throw New SendSmsException("Δεν υπάρχουν τηλέφωνα παραληπτών")
            Dim viber = Account.Channel <> SmsChannel.sms
            result = sending.Send(Sender, phones, Content, Account.ViberSender, If(viber, If(String.IsNullOrEmpty(vContent), Content, vContent), Nothing), Flash, SendAt)
        Catch ex As SendSmsException
            result = ex
        Catch ex As Exception
            result = New SendSmsException(ex.Message)
        End Try
        log.Request = sending?.LastRequest
        log.Result = If(sending?.LastResponse, TryCast(result, Exception)?.Message)
        Return Tuple.Create(Of Object, SmsLog)(result, log)
    End Function

    ''' <summary>
    ''' The delivery report of a message: delivered when every number got it, else the status of
    ''' the first number that did not.
    ''' </summary>
    Public Function Check(Provider As SmsProvider, MessageID As String) As CheckResults
        Dim checking = Client(Provider)
        Dim results = MessageID.Split({","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(id) checking.Check(id.Trim)).ToList
        Dim pending = results.FirstOrDefault(Function(r) r.Status <> SmsMsgStatus.Delivered)
        If pending Is Nothing Then Return New CheckResults(MessageID, SmsMsgStatus.Delivered, results.First.Text)
        Return New CheckResults(MessageID, pending.Status, pending.Text)
    End Function

    ''' <summary>
    ''' The sender a message of Campain to Customer goes out under: the campaign's choice of the
    ''' company's, the branch's or the collaborator's sender, else the account's own.
    ''' </summary>
    Public Function GetSender(Campain As Campain, Customer As Customer) As String
        Dim kind As SmsSender = SmsSender.Account
        If TypeOf Campain Is SmsCampain Then kind = DirectCast(Campain, SmsCampain).SmsSender
        If TypeOf Campain Is RouteCampain AndAlso DirectCast(Campain, RouteCampain).Template IsNot Nothing Then kind = DirectCast(Campain, RouteCampain).Template.Sender
        Select Case kind
            Case SmsSender.Company, SmsSender.Eteria
                Return Customer.Branch.Company.SmsSender
            Case SmsSender.Branch
                Return Customer.Branch.SmsSender
            Case SmsSender.Collaborator
                Return Customer.Collaborator.SmsSender
            Case Else
                Return Sender
        End Select
    End Function

    ''' <summary>
    ''' A Greek mobile number: 69 and eight digits, or the same after 30 or +30.
    ''' </summary>
    Public Function IsValidPhone(Phone As String) As Boolean
        Dim p = If(Phone, "").Trim.TrimStart("+"c)
        Return p.Length > 0 AndAlso p.All(Function(c) Char.IsDigit(c)) AndAlso ((p.StartsWith("69") AndAlso p.Length = 10) OrElse (p.StartsWith("3069") AndAlso p.Length = 12))
    End Function

    ''' <summary>
    ''' The API key of UserName, from Yuboto's Omni service (the one provider here that hands out
    ''' keys), signing in with the account's user name and password; Nothing when it refuses.
    ''' </summary>
    Public Function GetApiKey(UserName As String) As String
        Dim omni As New OmniClient With {.Address = Providers.Address(SmsProvider.Omni), .UserName = Account.UserName, .Password = Account.Password}
        Return omni.CreateApiKey(UserName)
    End Function

End Class
