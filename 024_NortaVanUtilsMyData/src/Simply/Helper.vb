' Builds an invoice schema object from a receipt model, the only work of the Helper module shown
' here. The single function copies header data, issuer details, a customer block whose shape
' depends on whether the document type is wholesale or a delivery note, one line item per incoming
' carpet, and one payment per receipt payment. A per-VAT-rate analysis is then derived from the
' finished line items, so line items must be filled before that grouping runs. Helpers from Tools
' decide the retail, wholesale and delivery-note cases from the receipt type's MyDataCode.
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects

Namespace Simply
    Partial Public Module Helper

        ''' <summary>
        ''' Many navigation properties are read without null checks, for example TYPE,
        ''' Branch.Company with its City, TaxOffice and Profession, Truck, ShippingPurpose and
        ''' ShippingMethod, so each must be loaded or a NullReferenceException is thrown before
        ''' anything is returned.
        ''' </summary>
        Public Function Invoice(i As Model.Receipt) As Schema.Invoice.invoice
            Dim start As Boolean = True
            Dim inv As New Schema.Invoice.invoice
            With inv
                .ActionTypeId = 1
                ' Only the date part of PUBLISHED is kept, in ISO form such as "2024-03-05".
                .InvoiceDate = i.PUBLISHED.Date.ToString("yyyy-MM-dd")
                ' The type code text loses its "inv_" prefix and has underscores turned into dots,
                ' so a code whose text is "inv_1_1" becomes "1.1".
                .InvoiceTypeCode = i.TYPE.MyDataCode.ToString.Replace("inv_", "").Replace("_", ".")
                .InvoiceTypeName = i.TYPE.DESCRIPTION
                ' The receipt number is zero-padded to six characters, so 42 becomes "000042";
                ' numbers with more digits are left unpadded.
                .InvoiceTypeSeries = i.NUMBER.ToString.PadLeft(6, "0"c)
                .InvoiceTypeSeriesName = ""
                .InvoiceTypeNumber = i.SERIE.CODE
                .InvoiceTypeNumberName = ""
                ' Currency is fixed to euro regardless of the receipt.
                .Currency = "EURO"
                .CurrencyCode = "EUR"
                ' The boolean is turned into "true"/"false" text and parsed back by CBool, so the
                ' net value is simply true when the type is not wholesale.
                .IsRetailInvoice = CBool((Not Tools.IsWholesale(i.TYPE.MyDataCode)).ToString.ToLower)
                .IsDelayedInvoice = CBool(False.ToString.ToLower)
                .DelayedDocumentID = ""
                .selfPricing = CBool(i.TYPE.selfPricing.ToString.ToLower)
                .vatPaymentSuspension = CBool(False.ToString.ToLower)
                ' Correlated invoices are only filled for non-retail document types whose parent
                ' exists and already carries a tax mark; otherwise the property keeps its default.
                If Not Tools.RetailDocuments.Contains(i.TYPE.MyDataCode) AndAlso Not Equals(i.Parent, Nothing) AndAlso Not Equals(i.Parent.TaxMark, Nothing) Then .CorrelatedInvoices = i.Parent.TaxMark.ToString
                .CustomerComments = Nothing
                .transmissionFailure = Nothing
                .SubmissionToMyDATA = CBool(True.ToString.ToLower)
                ' The real shipment start is used only for delivery notes whose start time is set
                ' and whose date is not earlier than PUBLISHED; every other case stamps the
                ' current date and time at the moment of conversion.
                If Tools.isDeliveryNote(i.TYPE.MyDataCode, False) AndAlso i.ShipmentStartTime.HasValue AndAlso i.ShipmentStartTime.Value.Date >= i.PUBLISHED Then
                    .dispatchDate = i.ShipmentStartTime.Value.Date.ToString("yyyy-MM-dd")
                    .dispatchTime = i.ShipmentStartTime.Value.ToString("HH:mm:ss")
                Else
                    .dispatchDate = DateTime.Today.Date.ToString("yyyy-MM-dd")
                    .dispatchTime = DateTime.Now.ToString("HH:mm:ss")
                End If
                ' The truck plate is read for every document type, not only delivery notes.
                .vehicleNumber = i.Truck.Plate
                .WebOrderNumber = Nothing
                .StoreComments = Nothing
                ' The shipping purpose's MyDataCode is converted to its integer value.
                .movePurpose = CInt(i.ShippingPurpose.MyDataCode)
                .ShippingMethod = i.ShippingMethod.DESCRIPTION
                ' Empty company address, city and postal code are replaced by "-" and "00000" so
                ' the address block always has text in those fields.
                .Issuer = New Schema.Invoice.Issuer With {.CompanyName = i.Branch.Company.DESCRIPTION,
                    .CompanyAddress = New Schema.Invoice.CompanyAddress With {.Street = IIf(String.IsNullOrEmpty(i.Branch.Company.Address), "-", i.Branch.Company.Address),
                                                                              .City = IIf(String.IsNullOrEmpty(i.Branch.Company.City.DESCRIPTION), "-", i.Branch.Company.City.DESCRIPTION),
                                                                              .Country = 0,
                                                                              .CountryCode = "GR",
                                                                              .Number = "0",
                                                                              .Postal = IIf(String.IsNullOrEmpty(i.Branch.Company.AreaCode), "00000", i.Branch.Company.AreaCode)},
                    .CompanyPhones = New List(Of String)({i.Branch.Company.Phone, i.Branch.Company.Fax}),
                    .CompanyEmails = New List(Of String)({i.Branch.Company.MainMail}),
                    .CompanyCurrency = "€",
                    .CompanyVatNumber = Tools.GetIssuerVat(i),
                    .CompanyTaxAuthority = i.Branch.Company.TaxOffice.DESCRIPTION,
                    .CompanyBranch = i.Branch.MyDataCode,
                    .CompanyBranchCode = "",
                    .CompanyPosId = "",
                    .CompanyActivity = i.Branch.Company.Profession.DESCRIPTION,
                    .CompanyLegalName = ""}
                ' Wholesale documents take the customer from ACCEPTER, using "Πελάτης Λιανικής" as
                ' the name and nine zeros as the VAT number when those are empty.
                If Tools.IsWholesale(i.TYPE.MyDataCode) Then
                    .Customer = New Schema.Invoice.Customer With {.CustomerName = IIf(String.IsNullOrEmpty(i.ACCEPTER.FullName), "Πελάτης Λιανικής", i.ACCEPTER.FullName),
                        .CustomerVatNumber = IIf(String.IsNullOrEmpty(i.ACCEPTER.Vat), "000000000", i.ACCEPTER.Vat),
                        .CustomerTaxAuthority = i.ACCEPTER.TaxOffice.DESCRIPTION,
                        .CustomerTypeId = i.ACCEPTER.Profession.DESCRIPTION,
                        .CustomerAddress = New Schema.Invoice.CustomerAddress With {.Street = IIf(String.IsNullOrEmpty(i.ACCEPTER.Address), "-", i.ACCEPTER.Address),
                                                                                    .Country = 0,
                                                                                    .CountryCode = "GR",
                                                                                    .Number = 0,
                                                                                    .Postal = IIf(String.IsNullOrEmpty(i.ACCEPTER.AreaCode), "00000", i.ACCEPTER.AreaCode),
                                                                                    .City = IIf(String.IsNullOrEmpty(i.ACCEPTER.Region.City.DESCRIPTION), "-", i.ACCEPTER.Region.City.DESCRIPTION)},
                        .DeliveryAddress = New Schema.Invoice.DeliveryAddress}
                    ' A delivery address is filled only when the receipt's delivery address record
                    ' has a non-empty OID; otherwise the empty DeliveryAddress created in the
                    ' initializer stays in place.
                    If Not Equals(i.DeliveryAddress.OID, Guid.Empty) Then
                        .Customer.DeliveryAddress = New Schema.Invoice.DeliveryAddress
                        Select Case Equals(i.DeliveryAddress.OID, Guid.Empty)
                            Case False
                                With .Customer.DeliveryAddress
                                    .Street = IIf(String.IsNullOrEmpty(i.DeliveryAddress.Name), "-", i.DeliveryAddress.Name)
                                    .Country = 0
                                    .CountryCode = "GR"
                                    .Number = 0
                                    .Postal = IIf(String.IsNullOrEmpty(i.DeliveryAddress.AreaCode), "00000", i.DeliveryAddress.AreaCode)
                                    .City = IIf(String.IsNullOrEmpty(i.DeliveryAddress.Region.City.DESCRIPTION), "-", i.DeliveryAddress.Region.City.DESCRIPTION)
                                End With
                            Case start
                                With .Customer.DeliveryAddress
                                    .Street = IIf(String.IsNullOrEmpty(i.ACCEPTER.Address), "-", i.ACCEPTER.Address)
                                    .Country = CInt(i.ACCEPTER.Region.City.Country)
                                    .CountryCode = "GR"
                                    .Number = 0
                                    .Postal = IIf(String.IsNullOrEmpty(i.ACCEPTER.AreaCode), "00000", i.ACCEPTER.AreaCode)
                                    .City = IIf(String.IsNullOrEmpty(i.ACCEPTER.Region.City.DESCRIPTION), "-", i.ACCEPTER.Region.City.DESCRIPTION)
                                End With
                        End Select
                    End If
                ElseIf Tools.isDeliveryNote(i.TYPE.MyDataCode, False) Then
                    ' This case is True only when there is no accepter and the type is Εισαγωγές;
                    ' any delivery note with an accepter, or without one but of another type,
                    ' takes the False branch.
                    Select Case i.ACCEPTER.OID = Guid.Empty AndAlso i.TYPE.MyDataCode = Global.NortaVan.Core.General.MyData.invoiceType.Εισαγωγές  ' (Διακίνηση μεταξύ καταστημάτων) - δελτίο αποστολής
                        Case False
                            ' Unlike the wholesale branch, the customer name here comes from
                            ' ACCEPTER.Firm rather than FullName.
                            .Customer = New Schema.Invoice.Customer With {.CustomerName = IIf(String.IsNullOrEmpty(i.ACCEPTER.Firm), "Πελάτης Λιανικής", i.ACCEPTER.Firm),
                                .CustomerVatNumber = IIf(String.IsNullOrEmpty(i.ACCEPTER.Vat), "000000000", i.ACCEPTER.Vat),
                                .CustomerTaxAuthority = i.ACCEPTER.TaxOffice.DESCRIPTION,
                                .CustomerTypeId = i.ACCEPTER.Profession.DESCRIPTION,
                                .CustomerAddress = New Schema.Invoice.CustomerAddress With {.Street = IIf(String.IsNullOrEmpty(i.ACCEPTER.Address), "-", i.ACCEPTER.Address),
                                                                                            .Country = 0,
                                                                                            .CountryCode = "GR",
                                                                                            .Number = 0,
                                                                                            .Postal = IIf(String.IsNullOrEmpty(i.ACCEPTER.AreaCode), "00000", i.ACCEPTER.AreaCode),
                                                                                            .City = IIf(String.IsNullOrEmpty(i.ACCEPTER.Region.City.DESCRIPTION), "-", i.ACCEPTER.Region.City.DESCRIPTION)},
                                .DeliveryAddress = New Schema.Invoice.DeliveryAddress}
                            ' These delivery address fields are copied without the "-" and "00000"
                            ' fallbacks, so empty values pass through unchanged.
                            If Not Equals(i.DeliveryAddress.OID, Guid.Empty) Then
                                .Customer.DeliveryAddress = New Schema.Invoice.DeliveryAddress
                                With .Customer.DeliveryAddress
                                    .Street = i.DeliveryAddress.Name
                                    .Country = 0
                                    .CountryCode = "GR"
                                    .Number = 0
                                    .Postal = i.DeliveryAddress.AreaCode
                                    .City = i.DeliveryAddress.Region.City.DESCRIPTION
                                End With
                            End If
                        Case True
                            ' With no accepter, a generic customer is built with placeholder tax
                            ' data and the issuing company's own address as the customer address.
                            .Customer = New Schema.Invoice.Customer With {.CustomerName = "ΔΙΑΦΟΡΟΙ ΠΕΛΑΤΕΣ",
                                .CustomerVatNumber = "000000000",
                                .CustomerTaxAuthority = "-",
                                .CustomerTypeId = "-",
                                .CustomerAddress = New Schema.Invoice.CustomerAddress With {.Street = IIf(String.IsNullOrEmpty(i.Branch.Company.Address), "-", i.Branch.Company.Address),
                                    .Country = 0,
                                    .CountryCode = "GR",
                                    .Number = 0,
                                    .Postal = IIf(String.IsNullOrEmpty(i.Branch.Company.AreaCode), "00000", i.Branch.Company.AreaCode),
                                    .City = IIf(String.IsNullOrEmpty(i.Branch.Company.City.DESCRIPTION), "-", i.Branch.Company.City.DESCRIPTION)},
                                .DeliveryAddress = New Schema.Invoice.DeliveryAddress}
                            ' Dashes are written only when the receipt has no delivery address
                            ' record; when one exists the blank DeliveryAddress from the
                            ' initializer is kept.
                            If Equals(i.DeliveryAddress.OID, Guid.Empty) Then
                                .Customer.DeliveryAddress = New Schema.Invoice.DeliveryAddress
                                With .Customer.DeliveryAddress
                                    .Street = "-"
                                    .Country = 0
                                    .CountryCode = "GR"
                                    .Number = 0
                                    .Postal = "-"
                                    .City = "-"
                                End With
                            End If
                    End Select
                End If
                ' Documents that are neither wholesale nor delivery notes reach this point with no
                ' Customer assigned.
                .lstLineItem = New List(Of Schema.Invoice.lstLineItem)
                For Each incoming As Model.Incoming In i.Incomings
                    Dim item As New Schema.Invoice.lstLineItem
                    With item
                        .LineNumber = inv.lstLineItem.Count + 1
                        ' The carpet's OID is used as the barcode value.
                        .Barcode = incoming.Carpet.OID
                        .Name = incoming.Carpet.Categorie.DESCRIPTION
                        .Quantity = 1
                        ' Each line is a single unit with a zero total, so the VAT grouping below
                        ' adds up zeros for these items.
                        .MeasurementUnit = 5
                        .Total = 0
                    End With
                    inv.lstLineItem.Add(item)
                Next
                .Payment = New List(Of Schema.Invoice.payment)
                ' One payment entry is added per receipt payment, with the method's MyDataCode
                ' written as its integer value in text form.
                For Each pay As Model.iPayment In i.iPayments
                    With .Payment
                        .Add(New Schema.Invoice.payment With {.PaymentMethodType = pay.Method.DESCRIPTION,
                            .PaymentMethodTypeCode = CInt(pay.Method.MyDataCode).ToString,
                            .PaymentAmount = pay.Value,
                            .transactionId = pay.aadeTransactionId,
                            .signatureAuthor = "111",
                            .signature = pay.signature,
                            .terminalId = pay.POS.TerminalID})
                    End With
                Next
                ' Summary totals are set to zero rather than summed from the line items.
                .Summary = New Schema.Invoice.Summary
                With .Summary
                    .totalNetValue = 0
                    .totalVatAmount = 0
                    .totalGrossValue = 0
                End With
                .VatAnalysis = New List(Of Schema.Invoice.VatAnalysis)
                ' Line items are grouped by VAT percentage, and each group sums its line totals
                ' and VAT amounts; lines at 24% with totals 10.004 and 5 form one group with Sum
                ' 15.004.
                Dim vatGroups = .lstLineItem.GroupBy(Function(g) New With {Key .Prc = g.VATPerc}).Select(Function(s) New With {.PRC = s.Key.Prc, .Sum = s.Sum(Function(ss) ss.Total), .Vat = s.Sum(Function(ss) ss.VATAmount)}).ToList
                ' Each group becomes one analysis row, rounded to two decimals, so the 15.004
                ' group gives UnderlyingValue 15.00 and, under a culture using a dot, the name
                ' "ΦΠΑ 24.00%".
                Dim vatLines = vatGroups.Select(Function(x) New Schema.Invoice.VatAnalysis With {.Name = String.Format("ΦΠΑ {0:0.00}%", x.PRC),
                    .Percentage = x.PRC,
                    .VatAmount = Math.Round(x.Vat, 2),
                    .UnderlyingValue = Math.Round(x.Sum, 2)})
                .VatAnalysis.AddRange(vatLines)
                ' The receipt's own OID is stored as text in the first custom field.
                .CustomField1 = i.OID.ToString
            End With
            ' The same object built by the With block is returned.
            Return inv
        End Function
    End Module
End Namespace
