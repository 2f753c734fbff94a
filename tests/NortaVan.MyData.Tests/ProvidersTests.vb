' Exercises, against the local services the LocalServer fixture starts, the VAT registry lookup,
' the Parochos subscription login, and the Parochos send-and-poll flow. Each test first seeds the
' service's in-memory tables (registry users and entries, subscriptions) and then calls the
' client, so its outcome rests on that seeding. The send test also connects a business database,
' because sending writes a MyDataLog row that it reads back.
Imports NortaVan.Utils.MyData.Parochos.Schema.Invoice

''' <summary>
''' The provider jobs that need no stored invoice, against the local replacements of the services.
''' </summary>
Public Class ProvidersTests
    Implements IClassFixture(Of LocalServer)

    ''' <summary>
    ''' Kept for its Address, which the login test compares the returned service URL against.
    ''' </summary>
    Private ReadOnly Server As LocalServer

    Public Sub New(server As LocalServer)
        Me.Server = server
    End Sub

    <Fact>
    Public Sub VatLookup_ReadsTheRegistryOrItsRefusal()
        MyDataService.RegistryUsers("shop-user") = "shop-pass"
        ' The entry is keyed by the VAT number that the search then asks for.
        MyDataService.Registry("800000002") = New MyDataService.Registrant With {.Afm = "800000002", .Name = "ΠΛΥΝΤΗΡΙΟ ΧΑΛΙΩΝ ΑΕ", .Title = "CLEAN RUGS",
            .Doy = "1104", .DoyDescr = "Δ.Ο.Υ. ΑΘΗΝΩΝ", .Street = "ΕΡΜΟΥ", .Number = "12", .Zip = "10563", .Area = "ΑΘΗΝΑ", .ActivityCode = "96011000", .ActivityDescr = "ΥΠΗΡΕΣΙΕΣ ΠΛΥΣΙΜΑΤΟΣ"}

        Dim found = ElbeZo.Search.Execute("shop-user", "shop-pass", "123456783", "800000002")
        Assert.Null(found.ErrorDescr)
        Assert.Equal("ΕΝΕΡΓΟΣ ΑΦΜ", found.DeactivationFlagDescr)
        Assert.Equal("ΠΛΥΝΤΗΡΙΟ ΧΑΛΙΩΝ ΑΕ", found.Onomasia)
        ' The address comes back in separate parts; joined with spaces they match the registrant's
        ' street, number and zip.
        Assert.Equal("ΕΡΜΟΥ 12 10563", $"{found.PostalAddress} {found.PostalAddressNo} {found.PostalZipCode}")
        Assert.Equal("96011000 ΥΠΗΡΕΣΙΕΣ ΠΛΥΣΙΜΑΤΟΣ", $"{found.FirmActCode} {found.FirmActDescr}")

        ' A wrong password and an unknown number both come back as an error description rather
        ' than an exception, and the second one names the number.
        Assert.NotNull(ElbeZo.Search.Execute("shop-user", "wrong", "123456783", "800000002").ErrorDescr)
        Assert.Contains("999999999", ElbeZo.Search.Execute("shop-user", "shop-pass", "123456783", "999999999").ErrorDescr)
    End Sub

    <Fact>
    Public Async Function Parochos_LogsInOnlyWithTheSubscription() As Task
        ParochosService.Subscriptions("sub-1") = New ParochosService.Subscription With {.Key = "sub-1", .Email = "office@rugs.example", .Password = "pa55", .Vat = "800000002"}
        Dim login = Await New Parochos.Parochos("sub-1", "office@rugs.example", "pa55").loginToSubscription()
        Assert.False(String.IsNullOrEmpty(login.jwt))
        Assert.True(login.jwtExpiration > Date.Now)
        Assert.StartsWith(Server.Address & "/parochos/", login.url1)

        ' A refused login returns a result rather than throwing, with no token and the fixed
        ' default expiry.
        Dim refused = Await New Parochos.Parochos("sub-1", "office@rugs.example", "wrong").loginToSubscription()
        Assert.Null(refused.jwt)
        Assert.Equal(#1/1/1900#, refused.jwtExpiration)
    End Function

    <Fact>
    Public Async Function Parochos_SendsWaitsForTheMarkAndKeepsTheLog() As Task
        Db.Connect()
        ' The module signs in with the subscription it holds.
        ParochosService.Subscriptions("YOUR_SUBSCRIPTION_KEY") = New ParochosService.Subscription With {.Key = "YOUR_SUBSCRIPTION_KEY", .Email = "user@mydata.example", .Password = "YOUR_PASSWORD", .Vat = "800000002"}
        ' One line of 40.00 net plus 9.60 VAT (24%) gives the 49.60 total, and the summary agrees
        ' with the line.
        Dim document As New InvoiceWrapper With {.invoice = New invoice With {
            .issuer = New issuer With {.vatNumber = "800000002", .branch = 0, .country = "GR"},
            .invoiceHeader = New invoiceHeader With {.series = "A", .aa = 17, .issueDate = "2026-12-15", .invoiceType = "11.2", .currency = "EUR"},
            .invoiceDetails = New List(Of invoiceDetails) From {New invoiceDetails With {.lineNumber = 1, .netValue = 40D, .vatCategory = 1, .vatAmount = 9.6D}},
            .invoiceSummary = New invoiceSummary With {.totalNetValue = 40D, .totalVatAmount = 9.6D, .totalValue = 49.6D}}}

        ' Send returns once the poll has an outcome; the test reads status 1 as signed and status
        ' 2 as failed.
        Dim signed = Await Parochos.Requests.Send(Guid.NewGuid, document)
        Assert.Equal(1, signed.status)
        ' The expected uid is rebuilt from the same issuer, date, branch, type, series and number
        ' as the header.
        Assert.Equal(Tools.MakeUID("800000002", #12/15/2026#, 0, "11.2", "A", 17), signed.signing.uid)
        Assert.True(signed.signing.mark > 0)
        Using uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            ' Single also proves that exactly one parochos row was logged at this point, from the
            ' first send.
            Dim log = New XPQuery(Of NortaVan.Data.PersistentObjects.Model.MyDataLog)(uow).Single(Function(l) l.Provider = "parochos")
            Assert.Contains("""invoiceType"": ""11.2""", log.Request)
        End Using

        ' A document that does not add up ends in an error, which the poll reads.
        document.invoice.invoiceSummary.totalNetValue = 45D
        ' A summary net of 45 against a line net of 40 no longer adds up, so the service answers
        ' with an error naming the field.
        Dim failed = Await Parochos.Requests.Send(Guid.NewGuid, document)
        Assert.Equal(2, failed.status)
        Assert.Contains("totalNetValue", failed.errorMessage)
    End Function

End Class
