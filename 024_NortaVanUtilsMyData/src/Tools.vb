Imports System.Security.Cryptography
Imports System.Text
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Core.General.MyData
Imports Model = NortaVan.Data.PersistentObjects.Model

''' <summary>
''' What the document builders of the three providers and the invoice screens share: the provider account of a
''' document, the kinds of document types, and the VAT, unit and UID rules of myDATA.
''' </summary>
Public Module Tools

    ''' <summary>
    ''' Retail documents (receipts and the retail notes), which need no counterpart.
    ''' </summary>
    Public ReadOnly RetailDocuments As invoiceType() = {invoiceType.inv_11_1, invoiceType.inv_11_2, invoiceType.inv_11_3, invoiceType.inv_11_4, invoiceType.inv_11_5,
        invoiceType.E3_210_Engrisi_Apodiksis_, invoiceType.E3_220_2_Actionable_Retail_Sales_Note, invoiceType.spr_retail_sales_receipt}

    ''' <summary>
    ''' Documents that move goods without a sale: they carry dispatch data and no amounts.
    ''' </summary>
    Public ReadOnly DeliveryNotes As invoiceType() = {invoiceType.inv_9_3, invoiceType.E3_782_011_TimologioActTrans_Dlvr_Note_Under_Delegat}

    ''' <summary>
    ''' The machines that stand in for the providers' hosts: host name to base address, as "mydataapidev.aade.gr" to
    ''' "http://localhost:8090/mydata". Filled from the NORTAVAN_MYDATA_SERVERS environment variable or appSettings key
    ''' ("host=address;host=address"); left empty, every call goes to the code's own address.
    ''' </summary>
    Public ReadOnly Property ServerAddresses As Dictionary(Of String, String) =
        If(If(Environment.GetEnvironmentVariable("NORTAVAN_MYDATA_SERVERS"), Configuration.ConfigurationManager.AppSettings("NORTAVAN_MYDATA_SERVERS")), "").
        Split({";"c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(p) p.Split({"="c}, 2)).ToDictionary(Function(p) p(0).Trim, Function(p) p(1).Trim, StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' The address to call for Url: the same path on the machine that stands in for its host, if one does.
    ''' </summary>
    Public Function ServiceAddress(Url As String) As String
        Dim target As Uri = Nothing
        Dim local As String = Nothing
        If Not System.Uri.TryCreate(Url, UriKind.Absolute, target) OrElse Not ServerAddresses.TryGetValue(target.Host, local) Then Return Url
        Return local.TrimEnd("/"c) & target.PathAndQuery
    End Function

    ''' <summary>
    ''' A wholesale document names its counterpart: every set type that is neither retail nor a delivery note.
    ''' </summary>
    Public Function IsWholesale(Type As invoiceType) As Boolean
        Return Type <> invoiceType.inv_0_0 AndAlso Not RetailDocuments.Contains(Type) AndAlso Not DeliveryNotes.Contains(Type)
    End Function

    ''' <summary>
    ''' True for the delivery notes; with Retail, also for the retail documents, which then travel as their own delivery note.
    ''' </summary>
    Public Function isDeliveryNote(Type As invoiceType, Retail As Boolean) As Boolean
        Return DeliveryNotes.Contains(Type) OrElse (Retail AndAlso RetailDocuments.Contains(Type))
    End Function

    ''' <summary>
    ''' The provider account a document is signed through: its branch's fiscal printer, else the backup one. With
    ''' neither, a blank printer outside any saved session whose OID is empty, which the screens report as missing.
    ''' </summary>
    Public Function GetFiscalPrinter(Row As Model.Invoice) As Model.FiscalPrinter
        Dim printer As Model.FiscalPrinter = Nothing
        If Row IsNot Nothing AndAlso Row.Branch IsNot Nothing Then printer = If(Row.Branch.FiscalPrinter, Row.Branch.BackupFiscalPrinter)
        If printer Is Nothing Then
            printer = New Model.FiscalPrinter(New Session(Row.Session.Dictionary)) With {.FiscalPrinterType = NortaVan.Core.General.FiscalPrinter.No}
            printer.OID = Guid.Empty
        End If
        Return printer
    End Function

    Public Function GetUserName(Row As Model.Invoice) As String
        Return GetFiscalPrinter(Row).UserName
    End Function

    Public Function GetApiKey(Row As Model.Invoice) As String
        Return GetFiscalPrinter(Row).Key
    End Function

    Public Function GetIssuerVat(Row As Model.Invoice) As String
        Return If(Row.Branch.Company.Vat, "").Trim
    End Function

    Public Function GetCounterPartVat(Row As Model.Invoice) As String
        Return If(Row.ACCEPTER.Vat, "").Trim
    End Function

    ''' <summary>
    ''' The myDATA VAT category of a line: 0% with an exemption reason or outside the Greek VAT area, the reduced
    ''' rates of the islands for a reduced customer, the normal rates otherwise.
    ''' </summary>
    Public Function GetVatCategory(Status As TaxStatuses, Scale As TaxScales, Exemption As vatExemptionCategory) As VatCategories
        If Exemption <> vatExemptionCategory.ve_0 Then Return VatCategories.vat_7
        Select Case Status
            Case TaxStatuses.Exemption, TaxStatuses.OutOfTerritory, TaxStatuses.ΕΕ, TaxStatuses.ΕΝΔΟ, TaxStatuses.ΕΞΩΤΕΡΙΚΟ
                Return VatCategories.vat_7
        End Select
        Dim reduced = (Status = TaxStatuses.Redused)
        Select Case Scale
            Case TaxScales.Normal, TaxScales.A, TaxScales.ΕΛΛΑΣ
                Return If(reduced, VatCategories.vat_4, VatCategories.vat_1)
            Case TaxScales.Low
                Return If(reduced, VatCategories.vat_5, VatCategories.vat_2)
            Case TaxScales.VeryLow
                Return If(reduced, VatCategories.vat_6, VatCategories.vat_3)
            Case TaxScales.Zero, TaxScales.ΕΔΩ
                Return VatCategories.vat_7
            Case Else
                Return VatCategories.vat_8
        End Select
    End Function

    ''' <summary>
    ''' The rate of a VAT category as a fraction (0.24 for 24%); nothing is charged under an exemption.
    ''' </summary>
    Public Function GetVatPercent(Category As VatCategories, Exemption As vatExemptionCategory) As Decimal
        If Exemption <> vatExemptionCategory.ve_0 Then Return 0D
        Select Case Category
            Case VatCategories.vat_1 : Return 0.24D
            Case VatCategories.vat_2 : Return 0.13D
            Case VatCategories.vat_3 : Return 0.06D
            Case VatCategories.vat_4 : Return 0.17D
            Case VatCategories.vat_5 : Return 0.09D
            Case VatCategories.vat_6 : Return 0.04D
            Case Else : Return 0D
        End Select
    End Function

    ''' <summary>
    ''' The myDATA measurement unit: 1 pieces, 2 kilograms, 3 litres, 4 metres, 5 square metres, 6 cubic metres, 7 other.
    ''' </summary>
    Public Function GetUnit(Unit As Units) As measurementUnit
        Select Case Unit
            Case Units.Piece, Units.Item, Units.ItemCount, Units.Part, Units.OneOfAKind, Units.CarpetCharge
                Return measurementUnit.mu_1
            Case Units.Kilogram
                Return measurementUnit.mu_2
            Case Units.Liter
                Return measurementUnit.mu_3
            Case Units.Meter, Units.RunningMeter, Units.Length, Units.Cm
                Return measurementUnit.mu_4
            Case Units.SquareMeter, Units.Area
                Return measurementUnit.mu_5
            Case Units.CubicMeter
                Return measurementUnit.mu_6
            Case Else
                Return measurementUnit.mu_7
        End Select
    End Function

    ''' <summary>
    ''' The document's UID as myDATA computes it: the SHA-1 (40 upper-case hex digits) of the issuer's VAT number, the
    ''' issue date, the branch, the type, the series and the number, joined by "-" in ISO-8859-7.
    ''' </summary>
    Public Function MakeUID(Vat As String, IssueDate As Date, Branch As Integer, Type As String, Serie As String, Number As Long) As String
        Dim text = String.Join("-", If(Vat, "").Trim, IssueDate.ToString("yyyy-MM-dd"), Branch, Type, Serie, Number)
        Using sha As SHA1 = SHA1.Create()
            Return String.Concat(sha.ComputeHash(Encoding.GetEncoding("ISO-8859-7").GetBytes(text)).Select(Function(b) b.ToString("X2")))
        End Using
    End Function

        ''' <summary>
        ''' Decides whether the rows are grouped by classification and VAT, or emitted one per item.
        ''' </summary>
        Public Function GroupCodes(Row As Data.PersistentObjects.Model.Invoice) As Boolean
            Dim Result As Boolean = False
            ' The lookup uses the document type and the owner's runtime type name, so each entity
            ' class needs its own match entry.
            Dim Q As IQueryable(Of Data.PersistentObjects.Model.DocuTypeMatch) = From x In New XPQuery(Of Data.PersistentObjects.Model.DocuTypeMatch)(Row.Session) Where x.DocumentType.OID = Row.TYPE.OID And x.Owner = Row.GetType.FullName
            Dim R As Data.PersistentObjects.Model.DocuTypeMatch = Q.FirstOrDefault
            ' With no match entry, the document defaults to one row per item.
            If R IsNot Nothing Then
                Result = R.GroupCodes
            End If
            Return Result
        End Function
End Module

''' <summary>
''' How the card terminal is reached when a payment is signed.
''' </summary>
Public Enum PaymentGateway
    ISO_HTTP = 1
End Enum
