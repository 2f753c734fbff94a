' Exercises the data layer's arithmetic and helper tools: task and carpet totals, receipt
' payments, VAT lookup, carpet-id normalisation, EAN check digits, free roll numbers, the invoice
' UID hash, XML export and SQL Server backup. The tests that touch stored objects call Db.Connect
' first and then work in units of work. The tests that read back through Helper.Session commit
' their rows beforehand so that the shared session finds them. Helper is an alias for the
' PersistentObjects dbHelper, while the country-aware VAT call and the UID class come from
' Controler.
Imports System.Security.Cryptography
Imports System.Text
Imports Helper = NortaVan.Data.PersistentObjects.dbHelper

Public Class JobsTests

    <Fact>
    Public Sub Totals_OfTaskCarpetAndReceipt_Compute()
        Db.Connect()
        Using uow = Db.NewUnitOfWork()
            Dim carpet As New Carpet(uow, 202400100042L) With {.Length = 2.5D, .Width = 1.2D}
            Dim task As New NortaVan.Data.PersistentObjects.Model.Task(uow) With {.Carpet = carpet, .Quantity = 2D, .Price = 10D, .DiscountRate = 10D}
            ' Value is quantity times price, so 2 × 10 gives 20; with 10 percent off, the discount
            ' is 2 and the net value is 18.
            Assert.Equal(20D, task.Value)
            Assert.Equal(20D, task.TotalValue)
            Assert.Equal(2D, task.Discount)
            Assert.Equal(18D, task.NetValue)
            ' The carpet's area is length times width, 2.5 × 1.2 = 3 square metres.
            Assert.Equal(3D, carpet.SquareMeters)
            ' The carpet's value is not area times price; it matches the net 18 of the task that
            ' points at it.
            Assert.Equal(18D, carpet.Value)
            Dim receipt As New Receipt(uow)
            receipt.iPayments.Add(New iPayment(uow) With {.Value = 100D})
            receipt.iPayments.Add(New iPayment(uow) With {.Value = 50.25D})
            ' Payments adds up the receipt's iPayments, 100 + 50.25.
            Assert.Equal(150.25D, receipt.Payments)
        End Using
    End Sub

    <Fact>
    Public Sub Vat_FollowsCountryTaxStatusAndDay()
        ' For the same tax status, the rate changes between 31 May and 1 June 2016, from 0.23 to
        ' 0.24.
        Assert.Equal(0.23D, Helper.Vat(TaxStatuses.Customer, #5/31/2016#))
        Assert.Equal(0.24D, Helper.Vat(TaxStatuses.Customer, #6/1/2016#))
        ' On the same day, out-of-territory status gives a lower rate than a customer.
        Assert.Equal(0.17D, Helper.Vat(TaxStatuses.OutOfTerritory, #6/1/2016#))
        ' This overload also takes the country, and it is checked against today's date.
        Assert.Equal(0.19D, NortaVan.Data.Controler.dbHelper.Vat(Countries.Cyprus, TaxStatuses.Customer, Date.Today))
    End Sub

    <Fact>
    Public Sub FixID_NormalisesCarpetIds()
        ' Three digits become the current year followed by the number padded to eight digits.
        Assert.Equal(CLng($"{Date.Today.Year}00000123"), Helper.Tools.FixID("123"))
        ' Seven digits give a two-digit year, here 24 becomes 2024, and the remaining 00042 is
        ' padded to 00000042.
        Assert.Equal(202400000042L, Helper.Tools.FixID("2400042"))
        ' Nine digits split as 24 and 0100042, which gives 2024 followed by 00100042.
        Assert.Equal(202400100042L, Helper.Tools.FixID("240100042"))
        Assert.Equal(202400100042L, Helper.Tools.FixID("202400100042"))
        ' Six digits fit none of the accepted forms and give 0.
        Assert.Equal(0L, Helper.Tools.FixID("123456"))
    End Sub

    <Fact>
    Public Sub CalcEANCheckDigit_GivesTheCheckDigit()
        ' Seven digits take an EAN-8 check: from the right, the weights are 3,1,3,…, so
        ' 21+6+15+4+9+2+3 = 60, and the check digit is 0.
        Assert.Equal("0", Helper.Tools.CalcEANCheckDigit("1234567"))
        Assert.Equal("1", Helper.Tools.CalcEANCheckDigit("400638133393"))
        ' A length that is neither 7 nor 12 gives "?".
        Assert.Equal("?", Helper.Tools.CalcEANCheckDigit("12345"))
    End Sub

    <Fact>
    Public Sub FreeNums_ListsTheUnusedNumbersOfTheDevicesOpenRolls()
        Db.Connect()
        Dim pcOid As Guid
        Using uow = Db.NewUnitOfWork()
            Dim col As New Collaborator(uow) With {.CODE = "001", .DESCRIPTION = "Route 1"}
            Dim pc As New PC(uow) With {.DESCRIPTION = "Desk"}
            ' Only the open roll counts; the closed roll's numbers 10 to 12 must not appear in the
            ' result.
            Dim open As New Roll(uow) With {.Year = 2024, .Collaborator = col, .Starts = 1, .Ends = 5}
            Dim closed As New Roll(uow) With {.Year = 2024, .Collaborator = col, .Starts = 10, .Ends = 12, .IsClosed = True}
            pc.PcRolls.Add(New PcRoll(uow) With {.Roll = open})
            pc.PcRolls.Add(New PcRoll(uow) With {.Roll = closed})
            uow.CommitChanges()
            pcOid = pc.OID
        End Using
        Dim s = Helper.Session
        ' FreeNums works from the current device's rolls, so the device is set before the call.
        NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice = s.GetObjectByKey(Of PC)(pcOid)
        Dim collaborator = s.GetObjectByKey(Of PC)(pcOid).PcRolls(0).Roll.Collaborator
        ' The expected numbers read as year 2024, code 001, and then the roll number in five
        ' digits; the used numbers 2 and 4 are passed in and left out.
        Dim free = Helper.Tools.FreeNums(collaborator, New List(Of Long) From {202400100002L, 202400100004L})
        Assert.Equal({202400100001L, 202400100003L, 202400100005L}, free.OrderBy(Function(n) n).ToArray)
    End Sub

    <Fact>
    Public Sub UID_Value_HashesTheInvoiceKeyFields()
        Db.Connect()
        Using uow = Db.NewUnitOfWork()
            Dim company As New Company(uow) With {.Vat = "123456789"}
            Dim branch As New Branch(uow) With {.Company = company, .MyDataCode = 1}
            Dim inv As New Invoice(uow) With {.Branch = branch, .PUBLISHED = #1/3/2020#, .NUMBER = 7,
                .SERIE = New DocumentSerie(uow) With {.CODE = "A"}, .TYPE = New DocumentType(uow)}
            ' The hashed text joins the issuer VAT number, the date as yyyy-MM-dd, the type code,
            ' the branch code, the series and the number, separated by hyphens.
            Dim text = $"123456789-2020-01-03-{inv.TYPE.MyDataCode}-1-A-7"
            ' SHA-1 over the ISO-8859-7 bytes, written as uppercase hex.
            Dim expected = String.Concat(SHA1.Create().ComputeHash(Encoding.GetEncoding("ISO-8859-7").GetBytes(text)).Select(Function(b) b.ToString("X2")))
            Assert.Equal(expected, NortaVan.Data.Controler.UID.Value(inv))
            ' A 20-byte digest gives 40 hex characters.
            Assert.Equal(40, expected.Length)
        End Using
    End Sub

    <Fact>
    Public Sub ExportTable_WritesTheRowsToAnXmlFile()
        Db.Connect()
        Using uow = Db.NewUnitOfWork()
            Dim c As New Customer(uow) With {.LastName = "Exported"}
            uow.CommitChanges()
        End Using
        Dim data As New XPCollection(Helper.Session, GetType(Customer))
        Assert.True(Helper.Tools.dbTools.DataMigration.ExportTable(data))
        ' The export goes under the application folder in Data\Export, named after the table.
        Dim file = Path.Combine(Windows.Forms.Application.StartupPath, "Data", "Export", "Customers.xml")
        Assert.True(IO.File.Exists(file), file)
        Assert.Contains("Exported", IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub Backup_OfASqlServerProfile_WritesABackupFile()
        Dim profile = Db.Connect(dbFormat.SqlServer)
        Dim folder = Path.Combine(Path.GetTempPath(), "NortaVanDataLayerTests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Using bar As New DevExpress.XtraEditors.ProgressBarControl()
            ' The backup reports progress through the bar, which the test expects to end at 100.
            Dim result = Helper.Tools.dbTools.Backup(folder, bar)
            Assert.Equal(True, result)
            Assert.Equal(100, CInt(bar.EditValue))
        End Using
        ' The file name starts with the profile's database name, and Single requires exactly one
        ' such file in the new folder.
        Dim bak = Directory.GetFiles(folder, profile.Database & "_*.bak").Single
        Assert.True(New FileInfo(bak).Length > 0)
    End Sub

End Class
