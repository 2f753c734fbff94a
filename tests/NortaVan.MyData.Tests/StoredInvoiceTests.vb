' Builds complete sales in the business database and sends them through SignatureHelper, which
' chooses the provider from the branch's fiscal printer type, to the local services. The
' constructor connects a new database for each test instance, while the LocalServer fixture is
' shared by the class. NewSale supplies every record a sale refers to, so the payload can be
' built. Each test seeds the service's users or accounts with the id and key that NewSale puts on
' the company and the printer. It then checks the mark, the uid and the errors; on the AADE path
' it also checks cancellation, the transmitted-document list and the income totals.
Imports NortaVan.Data.PersistentObjects.Model
Imports FiscalPrinterType = NortaVan.Core.General.FiscalPrinter

''' <summary>
''' A stored sale signed through its fiscal printer's provider, as the invoice screens do, and the myDATA calls on
''' what was sent.
''' </summary>
Public Class StoredInvoiceTests
    Implements IClassFixture(Of LocalServer)

    Private ReadOnly Server As LocalServer

    Public Sub New(server As LocalServer)
        Me.Server = server
        ' xUnit makes a new instance per test, so each test gets its own database, and the sale
        ' numbers and marks of one test do not meet another's.
        Db.Connect()
    End Sub

    ''' <summary>
    ''' A retail services receipt (11.2) of 40.00 + 24% VAT for one carpet wash, issued by company Vat through a
    ''' printer of the given provider in test mode.
    ''' </summary>
    Private Shared Function NewSale(uow As Session, vat As String, provider As FiscalPrinterType, number As Long) As Sale
        ' Everything is created in uow and nothing is committed here; the caller's unit of work
        ' owns the objects.
        Dim city As New City(uow) With {.DESCRIPTION = "ΑΘΗΝΑ"}
        ' The user id and key are derived from vat, giving the same strings the tests register
        ' with the service, so a send succeeds only for a VAT the test seeded.
        Dim company As New Company(uow) With {.DESCRIPTION = "CLEAN RUGS", .Vat = vat, .Address = "ΕΡΜΟΥ 12", .AreaCode = "10563", .City = city,
            .Profession = New Profession(uow) With {.DESCRIPTION = "ΠΛΥΝΤΗΡΙΟ"}, .TaxOffice = New TaxOffice(uow) With {.DESCRIPTION = "Α ΑΘΗΝΩΝ"},
            .aade_user_id = "user-" & vat, .aade_password = "key-" & vat, .MyDataDebug = True}
        ' UserName and Key repeat the company's credentials, the pair the AADE user is seeded
        ' with; one test changes Key to provoke a refusal.
        Dim printer As New NortaVan.Data.PersistentObjects.Model.FiscalPrinter(uow) With {.FiscalPrinterType = provider, .TestMode = True,
            .UserName = "user-" & vat, .Key = "key-" & vat, .SignRetail = True}
        Dim branch As New Branch(uow) With {.Company = company, .FiscalPrinter = printer, .City = city, .Address = "ΕΡΜΟΥ 12", .AreaCode = "10563"}
        Dim customer As New Customer(uow) With {.LastName = "ΠΑΠΑΔΟΠΟΥΛΟΣ", .FirstName = "ΓΙΩΡΓΟΣ", .Address = "ΣΤΑΔΙΟΥ 5", .AreaCode = "10562",
            .Region = New Region(uow) With {.DESCRIPTION = "ΚΕΝΤΡΟ", .City = city},
            .Profession = New Profession(uow) With {.DESCRIPTION = "ΙΔΙΩΤΗΣ"}, .TaxOffice = New TaxOffice(uow) With {.DESCRIPTION = "Α ΑΘΗΝΩΝ"}}
        Dim wash As New Item(uow) With {.CODE = "WASH", .DESCRIPTION = "Πλύσιμο χαλιού", .TaxScale = TaxScales.Normal,
            .incomeClassification = incomeClassification.category1_3, .incomeClassificationCode1 = incomeClassificationCodes.E3_561_003}
        ' The amounts restate the single line: 40.00 net plus 9.60 tax gives 49.60 total and
        ' payable.
        Dim sale As New Sale(uow) With {.Branch = branch, .ACCEPTER = customer, .PUBLISHED = #12/15/2026#, .NUMBER = number,
            .TYPE = New DocumentType(uow) With {.CODE = "ΑΠΥ", .DESCRIPTION = "Απόδειξη παροχής υπηρεσιών", .MyDataCode = invoiceType.inv_11_2},
            .SERIE = New DocumentSerie(uow) With {.CODE = "A"},
            .Truck = New Truck(uow) With {.Plate = "ΙΚΥ1234"}, .ShippingPurpose = New ShippingPurpose(uow) With {.MyDataCode = movePurpose.movePurpose_1},
            .ShippingMethod = New ShippingMethod(uow) With {.DESCRIPTION = "Με φορτηγό"}, .DeliveryAddress = New Address(uow),
            .GrossAmount = 40D, .NetAmount = 40D, .Tax = 9.6D, .Total = 49.6D, .PayableAmount = 49.6D}
        ' One square metre at 40.00, matching the header amounts above.
        sale.SaleItems.Add(New SaleItem(uow) With {.Item = wash, .Unit = Units.SquareMeter, .Quantity = 1D, .Price = 40D, .GrossValue = 40D, .NetValue = 40D})
        Return sale
    End Function

    <Fact>
    Public Async Function Aade_SignsAStoredSaleWithMarkAndUid() As Threading.Tasks.Task
        ' The service accepts only a user whose id and key equal the printer's UserName and Key
        ' built by NewSale.
        MyDataService.Users("user-800000002") = New MyDataService.User With {.Id = "user-800000002", .Key = "key-800000002", .Vat = "800000002"}
        Using uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            Dim sale = NewSale(uow, "800000002", FiscalPrinterType.Issue, 101)
            Dim signed = Await SignatureHelper.SendInvoice(sale)
            Assert.Equal(0, signed.ErrorsCount)
            ' The uid comes from the sale's VAT, issue date, branch 0, type 11.2, series A and
            ' number 101.
            Assert.Equal(Tools.MakeUID("800000002", #12/15/2026#, 0, "11.2", "A", 101), signed.UID)
            Assert.True(CLng(signed.Mark) > 0)
            ' Request keeps the XML that was sent, so the document type can be checked in it.
            Assert.Contains("<invoiceType>11.2</invoiceType>", signed.Request)

            ' The same document again is refused by the service, with its reason.
            Dim again = Await SignatureHelper.SendInvoice(sale)
            ' A resend of an accepted document gets no mark, and the message starts with the
            ' service's error code followed by " : ".
            Assert.Null(again.Mark)
            Assert.StartsWith("228 : ", again.ErrorMessage)

            ' A key the service does not know: the call fails, and the result says so.
            Dim other = NewSale(uow, "800000002", FiscalPrinterType.Issue, 102)
            ' Only the printer key differs from a valid sale, so the refusal comes from the
            ' credentials alone.
            other.Branch.FiscalPrinter.Key = "stolen"
            Dim refused = Await SignatureHelper.SendInvoice(other)
            ' A failed call counts one error and leaves Mark empty instead of throwing.
            Assert.Equal(1, refused.ErrorsCount)
            Assert.Null(refused.Mark)
        End Using
    End Function

    <Fact>
    Public Async Function Aade_CancelsListsAndSumsWhatWasSent() As Threading.Tasks.Task
        MyDataService.Users("user-123456783") = New MyDataService.User With {.Id = "user-123456783", .Key = "key-123456783", .Vat = "123456783"}
        Using uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            Dim kept = NewSale(uow, "123456783", FiscalPrinterType.Issue, 201)
            Dim cancelled = NewSale(uow, "123456783", FiscalPrinterType.Issue, 202)
            ' The marks are stored on the sales because CancelDocument and the mark filter below
            ' work from TaxMark.
            kept.TaxMark = (Await SignatureHelper.SendInvoice(kept)).Mark
            cancelled.TaxMark = (Await SignatureHelper.SendInvoice(cancelled)).Mark

            Dim log As New MyDataLog(uow)
            ' CancelDocument records the exchange in the log it is given; Status holds "200" after
            ' an accepted cancellation.
            Dim cancel = Await Aade.Helper.CancelDocument(cancelled, log)
            ' The cancellation gets a mark of its own, issued after the document's mark.
            Assert.True(cancel.response(0).cancellationMark > CLng(cancelled.TaxMark))
            Assert.Equal("200", log.Status)
            ' Cancelling the same document again is answered with error code "302" inside the
            ' response, not with an exception.
            Assert.Equal("302", (Await Aade.Helper.CancelDocument(cancelled, New MyDataLog(uow))).response(0).errors(0).code)

            Dim company = kept.Branch.Company
            ' A starting mark of "0" lists everything the company sent: both numbers, with the
            ' cancelled one also under cancelledInvoicesDoc.
            Dim docs = Await Aade.Helper.RequestTransmittedDocs(company, "0")
            Assert.Equal({"201", "202"}, docs.invoicesDoc.invoice.Select(Function(i) CStr(i.invoiceHeader.aa)).OrderBy(Function(aa) aa))
            Assert.Single(docs.cancelledInvoicesDoc)
            ' Starting from the kept sale's mark leaves only one of the two invoices.
            Assert.Single((Await Aade.Helper.RequestTransmittedDocs(company, kept.TaxMark)).invoicesDoc.invoice)

            ' Income counts only what is still in force.
            Dim income = Await Aade.Helper.RequestMyIncome(company, #12/1/2026#, #12/31/2026#)
            ' Of the two 40.00 sales, only the one not cancelled is counted.
            Assert.Equal(1, income.bookInfo.Single.count)
            Assert.Equal(40.0, income.bookInfo.Single.netValue)
        End Using
    End Function

    <Fact>
    Public Async Function Simply_SignsTheSaleAndItsCardPayment() As Threading.Tasks.Task
        ' Simply accounts are keyed by the printer key, "key-" plus the VAT, and map it to the
        ' company's VAT.
        SimplyService.Accounts("key-094014201") = "094014201"
        Using uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            Dim sale = NewSale(uow, "094014201", FiscalPrinterType.Simply, 301)
            ' The payment is signed before the invoice is sent, for the given terminal and the
            ' full 49.60.
            Dim payment = Await SignatureHelper.GetPaymentSignature(sale, 16000001, 49.6D)
            ' The payment uid is computed from the sale alone, so the invoice sent later gets the
            ' same uid.
            Assert.Equal(Tools.MakeUID("094014201", #12/15/2026#, 0, "11.2", "A", 301), payment.payload.authorizationSignature.uid)
            ' The terminal is charged the amount that was signed, the fourth field.
            Assert.Equal("4960", payment.payload.authorizationSignature.inputFormatted.Split(";"c)(3))

            ' Sending the invoice after the payment signature must reuse that uid, which ties the
            ' card payment to the document.
            Dim signed = Await SignatureHelper.SendInvoice(sale)
            Assert.Equal(0, signed.ErrorsCount)
            Assert.Equal(payment.payload.authorizationSignature.uid, signed.UID)
            Assert.False(String.IsNullOrEmpty(signed.Mark))

            Dim again = Await SignatureHelper.SendInvoice(sale)
            ' A second send of the same sale is refused with one error and no mark.
            Assert.Equal(1, again.ErrorsCount)
            Assert.Null(again.Mark)
        End Using
    End Function

End Class
