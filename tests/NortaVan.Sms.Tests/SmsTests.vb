' Drives the SMS provider clients against the local SMS service that the LocalServer fixture
' starts and points Providers.Server at. The theory sends through each provider client and reads
' the stored messages and delivery states back. The fact goes through a stored SmsAccount in a
' fresh SQLite database: from Helper.Accounts through Send, the SmsLog record and CheckDelivery.
' As the assertions expect, the service delivers to 6912345678, does not deliver to 2101234567 and
' refuses 69123.
Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports LocalServices
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Services.SmsClient
Imports Xunit

Public Class SmsTests
    Implements IClassFixture(Of LocalServer)

    ''' <summary>
    ''' The constructor takes the fixture only so xunit starts the local server before these tests;
    ''' nothing of it is kept.
    ''' </summary>
    Public Sub New(server As LocalServer)
    End Sub

    <Theory>
    <InlineData(SmsProvider.Waffi, "services.yuboto.com")>
    <InlineData(SmsProvider.Omni, "services.yuboto.com")>
    <InlineData(SmsProvider.SmsCanal, "messaging.smscanal.com")>
    <InlineData(SmsProvider.Smart, "www.yoursms.gr")>
    <InlineData(SmsProvider.SmsApi, "api.smsapi.com")>
    Public Sub Provider_SendsToEachNumber_AndReportsTheDelivery(provider As SmsProvider, host As String)
        ' The returned client hides which provider's protocol is used, so the rest of the test is
        ' the same for all five.
        Dim client = ProviderClient.For(provider, "carpets", "p@ss word", "api-key")
        Dim text = "Το χαλί σας είναι έτοιμο & καθαρό"

        ' Send returns one id per number, joined by commas in the order of the numbers.
        ' Date.MinValue sets no send time, unlike the next-day send below, whose message stays
        ' Pending.
        Dim ids = client.Send("NortaVan", {"6912345678", "2101234567"}, text, Nothing, Nothing, False, Date.MinValue).Split(","c)

        Assert.Equal(2, ids.Length)
        Dim kept = SmsService.Messages.Single(Function(m) m.Id = ids(0))
        ' The host the service recorded shows which provider address the client used; Waffi and
        ' Omni share one.
        Assert.Equal({host, "NortaVan", "6912345678", text}, {kept.Provider, kept.Sender, kept.Phone, kept.Text})
        Assert.Equal(SmsMsgStatus.Delivered, client.Check(ids(0)).Status)
        Assert.Equal(SmsMsgStatus.NotDelivered, client.Check(ids(1)).Status)

        ' A message for tomorrow waits.
        Dim later = client.Send("NortaVan", {"306987654321"}, "Αύριο", Nothing, Nothing, False, Date.Now.AddDays(1))
        Assert.Equal(SmsMsgStatus.Pending, client.Check(later).Status)

        ' A bad number fails the whole send with a SendSmsException naming the number. Check on an
        ' unknown id throws CheckSmsException.
        Dim refused = Assert.Throws(Of SendSmsException)(Function() client.Send("NortaVan", {"69123"}, text, Nothing, Nothing, False, Date.MinValue))
        Assert.Contains("69123", refused.Message)
        Assert.Throws(Of CheckSmsException)(Function() client.Check("no-such-id"))
    End Sub

    <Fact>
    Public Sub StoredAccount_SendsByViberWithSmsAfterIt_LogsIt_AndChecksTheDeliveryIntoTheMessage()
        ' Each run gets its own database file, so the single SmsLog read below cannot meet rows
        ' from an earlier run.
        Dim dbFile = Path.Combine(Path.GetTempPath(), "nortavan-sms-" & Guid.NewGuid().ToString("N") & ".sqlite")
        ' The default data layer is global; the Finally block resets it and deletes the file.
        XpoDefault.DataLayer = XpoDefault.GetDataLayer(SQLiteConnectionProvider.GetConnectionString(dbFile), AutoCreateOption.DatabaseAndSchema)
        Try
            Dim accountId As Guid
            Using uow As New UnitOfWork(XpoDefault.DataLayer)
                Dim omni As New SmsAccount(uow) With {.DESCRIPTION = "Omni", .Provider = SmsProvider.Omni, .Enabled = True, .ApiKey = "omni-key", .UserName = "carpets", .Password = "secret",
                                                     .Sender = "NortaVan", .Channel = SmsChannel.viber, .ViberSender = "NortaVan Viber"}
                ' A disabled account is saved too, and the next check shows Helper.Accounts leaves
                ' it out.
                Dim off As New SmsAccount(uow) With {.DESCRIPTION = "Old", .Provider = SmsProvider.Smart, .Enabled = False}
                uow.CommitChanges()
                accountId = omni.OID
            End Using

            Assert.Equal({accountId}, Helper.Accounts.Select(Function(a) a.Account.OID))

            Dim uowSend = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            ' The phone list has an empty entry between the two numbers, and the four kept
            ' messages below show it is skipped.
            Dim message As New SmsMessage(uowSend) With {.Account = uowSend.GetObjectByKey(Of SmsAccount)(accountId), .Phone = "6912345678,,306987654321",
                                                        .Content = "Το χαλί σας είναι έτοιμο", .vContent = "Το χαλί σας είναι έτοιμο (Viber)"}
            Dim account = Helper.Accounts.Single(Function(a) a.Account.OID = message.Account.OID)
            ' Send returns a pair. Item1 is the joined ids on success or the exception on refusal.
            ' Item2 is the log record whose Result holds the provider's answer.
            Dim sent = account.Send(uowSend, account.Sender, message.Phone, message.Content, message.vContent, False, Date.MinValue)
            Assert.IsType(Of String)(sent.Item1)
            message.MessageID = sent.Item1
            message.Status = SmsMsgStatus.Transfered
            uowSend.CommitChanges()

            Dim ids = message.MessageID.Split(","c)
            Dim kept = SmsService.Messages.Where(Function(m) ids.Contains(m.Id)).ToList
            ' With the viber channel each number gets a viber message from ViberSender carrying
            ' vContent, then an SMS from Sender. Two numbers therefore give four ids in that
            ' order.
            Assert.Equal({"6912345678 viber NortaVan Viber", "6912345678 sms NortaVan", "306987654321 viber NortaVan Viber", "306987654321 sms NortaVan"},
                         kept.Select(Function(m) m.Phone & " " & m.Channel & " " & m.Sender))
            Assert.Equal("Το χαλί σας είναι έτοιμο (Viber)", kept(0).Text)
            Using uow As New UnitOfWork(XpoDefault.DataLayer)
                ' A new unit of work reads what Send committed. Exactly one log exists because
                ' only one send has happened so far.
                Dim log = New XPQuery(Of SmsLog)(uow).Single()
                Assert.Equal(accountId, log.Account.OID)
                Assert.Contains("/omni/v1/Send", log.Request)
                Assert.Contains(ids(1), log.Result)
            End Using

            ' The key button of the account editor asks the service for a key.
            Assert.False(String.IsNullOrEmpty(account.GetApiKey(account.UserName)))

            ' CheckDelivery asks for each id in MessageID, sets Status and returns True only when
            ' every number got it.
            Assert.True(Helper.CheckDelivery(message))
            Assert.Equal(SmsMsgStatus.Delivered, message.Status)

            ' One number of the message that did not get it keeps the whole message undelivered.
            Dim landline = account.Send(uowSend, account.Sender, "6912345678,2101234567", "Καλησπέρα", Nothing, False, Date.MinValue)
            ' MessageID is replaced with the ids of this send, so the next check covers these two
            ' numbers only.
            message.MessageID = landline.Item1
            Assert.False(Helper.CheckDelivery(message))
            Assert.Equal(SmsMsgStatus.NotDelivered, message.Status)

            ' A refusal comes back in Item1, with the provider's answer in the log.
            Dim refused = account.Send(uowSend, account.Sender, "69123", "Καλησπέρα", Nothing, False, Date.MinValue)
            Assert.IsType(Of SendSmsException)(refused.Item1)
            Assert.Contains("Invalid phone number 69123", refused.Item2.Result)
        Finally
            XpoDefault.DataLayer = Nothing
            System.IO.File.Delete(dbFile)
        End Try
    End Sub

End Class
