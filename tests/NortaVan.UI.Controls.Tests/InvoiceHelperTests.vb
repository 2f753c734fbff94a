Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.Controls

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The checks the invoice screens run on a document before they print it or send it to myDATA.
''' </summary>
Public Class InvoiceHelperTests

    Public Sub New()
        ConnectNewDatabase()
    End Sub

    ''' <summary>
    ''' A fresh SQLite business database, chosen and connected as the profile screen does.
    ''' </summary>
    Friend Shared Sub ConnectNewDatabase()
        Dim folder = Path.Combine(Path.GetTempPath(), "NortaVanUIControlsTests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Dim profile As New NortaVan.Data.Controler.dbProfile(New Session()) With {.Description = "Test", .ServerName = "(local)", .Security = True, .CheckOnStartUp = True,
            .UseThreadSafe = False, .dbProvider = dbFormat.SQLite, .Database = Path.Combine(folder, "Business.db"), .dbLogMode = LogMode.Full, .dbOptimisticLocking = True}
        IO.File.Create(profile.Database).Dispose()
        Assert.True(NortaVan.Data.PersistentObjects.dbHelper.Connect(profile))
    End Sub

    ''' <summary>
    ''' A retail services receipt (11.2) of 40.00 + 24% VAT for one carpet wash, from a branch whose printer signs
    ''' through myDATA, with no payment method.
    ''' </summary>
    Private Shared Function NewSale(uow As Session) As Sale
        Dim city As New City(uow) With {.DESCRIPTION = "ΑΘΗΝΑ"}
        Dim company As New Company(uow) With {.DESCRIPTION = "CLEAN RUGS", .Vat = "800000002", .City = city, .ENABLED = True}
        Dim printer As New NortaVan.Data.PersistentObjects.Model.FiscalPrinter(uow) With {.FiscalPrinterType = NortaVan.Core.General.FiscalPrinter.MyData, .SignRetail = True}
        Dim branch As New Branch(uow) With {.Company = company, .FiscalPrinter = printer, .City = city}
        Dim customer As New Customer(uow) With {.LastName = "ΠΑΠΑΔΟΠΟΥΛΟΣ", .Region = New Region(uow) With {.DESCRIPTION = "ΚΕΝΤΡΟ", .City = city}}
        Dim wash As New Item(uow) With {.CODE = "WASH", .DESCRIPTION = "Πλύσιμο χαλιού", .TaxScale = TaxScales.Normal}
        Dim sale As New Sale(uow) With {.Branch = branch, .ACCEPTER = customer, .PUBLISHED = Date.Today,
            .TYPE = New DocumentType(uow) With {.CODE = "ΑΠΥ", .MyDataCode = invoiceType.inv_11_2}, .SERIE = New DocumentSerie(uow) With {.CODE = "A"},
            .GrossAmount = 40D, .NetAmount = 40D, .Tax = 9.6D, .Total = 49.6D, .PayableAmount = 49.6D}
        sale.SaleItems.Add(New SaleItem(uow) With {.Item = wash, .Quantity = 1D, .Price = 40D, .GrossValue = 40D, .NetValue = 40D})
        Return sale
    End Function

    <Fact>
    Public Sub GetErrors_StopsADocumentWithoutPaymentMethod()
        Const Missing As String = "Παρακαλώ προσθέστε τρόπους πληρωμής"
        Using uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            Dim sale = NewSale(uow)
            Dim errors = InvoiceHelper.Errors.GetErrors(sale, False)
            ' The document is signed through myDATA, so a missing myDATA field stops it.
            Dim payment = errors.Single(Function(x) x.Message = Missing)
            Assert.Equal(Diagnostics.TraceEventType.Critical, payment.EventType)
            ' The most severe errors come first.
            Assert.Equal(errors.OrderBy(Function(x) x.EventType).ToList, errors)

            sale.iPayments.Add(New iPayment(uow) With {.Method = New PaymentMethod(uow) With {.MyDataCode = NortaVan.Core.General.MyData.paymentMethod.paymentMethod_3}, .Value = 49.6D})
            Assert.DoesNotContain(InvoiceHelper.Errors.GetErrors(sale, False), Function(x) x.Message = Missing)
        End Using
    End Sub

End Class
