' Opens the SMS sending control for one waiting campaign message against a local SMS service and
' checks what reaches the provider. The test starts its own service on a free port instead of
' using a class fixture. It resets the provider address and stops the host in Finally.
Imports System.Net
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.Controls

''' <summary>
''' The SMS sending screen of a campaign, as the campaign page opens it, against the local SMS providers.
''' </summary>
Public Class SendSmsTests

    <Fact>
    Public Sub Send_GoesToTheCustomersMobilesOfTheCampaignAndMarksTheMessageSending()
        InvoiceHelperTests.ConnectNewDatabase()
        ' Port 0 lets the system pick a free port; the listener is stopped at once so the host can
        ' bind that port.
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        LocalServices.Host.Start(port)
        NortaVan.Services.SmsClient.Providers.Server = $"http://localhost:{port}/sms"
        Try
            Dim uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            Dim account As New SmsAccount(uow) With {.DESCRIPTION = "Smart", .Provider = SmsProvider.Smart, .Enabled = True, .UserName = "carpets", .Password = "secret", .Sender = "NortaVan"}
            ' Mobile and home phones are asked for; only a mobile number (69…) is sent to.
            Dim campain As New SmsCampain(uow) With {.SmsSender = SmsSender.NONE, .Phones = $"{CInt(Phones.MobilePhone)},{CInt(Phones.HomePhone)}"}
            Dim customer As New Customer(uow) With {.LastName = "ΠΑΠΑΔΟΠΟΥΛΟΣ", .MobilePhone = "6912345678", .HomePhone = "2101234567"}
            Dim message As New SmsMessage(uow) With {.Campain = campain, .Customer = customer, .Content = "Το χαλί σας είναι έτοιμο", .Status = SmsMsgStatus.Waiting}
            uow.CommitChanges()

            Using form As New DevExpress.XtraEditors.XtraForm
                ' Only the constructor call matters here; the instance is not used afterwards.
                Dim unused As New UiHelper(New DevExpress.XtraBars.Docking2010.DocumentManager With {.ContainerControl = form}, Apps.Cleaning, Feature.Invoicing)
                Using screen As New uc_SendSms(New List(Of SmsMessage) From {message})
                    ' The operator picks the account in the providers lookup.
                    CType(screen.Controls.Find("dx_lke_Providers", True).Single(), DevExpress.XtraEditors.BaseEdit).EditValue = account.OID
                    ' Send writes the returned id into MessageID and sets Status to Sending, as
                    ' the checks after the form closes show.
                    screen.Send()
                End Using
            End Using

            Assert.Equal(SmsMsgStatus.Sending, message.Status)
            Dim sent = LocalServices.SmsService.Messages.Single(Function(m) m.Id = message.MessageID)
            ' Only the mobile number reaches the provider, though the campaign asks for both
            ' mobile and home numbers.
            Assert.Equal({"www.yoursms.gr", "NortaVan", "6912345678"}, {sent.Provider, sent.Sender, sent.Phone})
        Finally
            NortaVan.Services.SmsClient.Providers.Server = Nothing
            LocalServices.Host.Stop()
        End Try
    End Sub

End Class
