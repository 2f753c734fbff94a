' Converts a persisted Delivery into a Schema.Invoice.invoice object in a single pass, filling the
' header, issuer, customer, line items, payments, summary and VAT breakdown. Line items come
' either one per carpet service detail or grouped by service, unit and VAT exemption, and
' GroupCodes chooses which. Delivery-note types, detected with isDeliveryNote, keep monetary
' fields at zero or default, while other types compute line totals, VAT and a reconciled summary.
' The order matters: lines must exist before rounding differences are pushed onto them, and the
' VAT analysis is built last so it reflects those adjusted amounts. Booleans are sent as lowercase
' text such as "true".
Imports NortaVan.Core.General
Imports NortaVan.Core.General.MyData
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Utils.MyData.Simply.Schema
Imports Schema = NortaVan.Utils.MyData.Simply.Schema

Namespace Simply

    Partial Public Module Helper

        ''' <summary>
        ''' Reads the delivery's TYPE, SERIE, Branch.Company, ACCEPTER, Truck, ShippingPurpose,
        ''' ShippingMethod, Outgoings and iPayments. Each of these must be set, because reaching a
        ''' member through a Nothing reference raises a NullReferenceException.
        ''' </summary>
        Public Function Invoice(i As Delivery) As Schema.Invoice.invoice
            ' vat is always True and serves only as a Case label, so each "Case vat" below behaves
            ' as "Case True".
            Dim vat As Boolean = True


            Dim _invoice As New Schema.Invoice.invoice
            With _invoice
                .ActionTypeId = 1
                .InvoiceDate = i.PUBLISHED.Date.ToString("yyyy-MM-dd")
                ' The enum member name is turned into the dotted code in three steps:
                ' invoiceType.inv_11_2 gives "inv_11_2", then "11_2", then "11.2".
                .InvoiceTypeCode = i.TYPE.MyDataCode.ToString.Replace("inv_", "").Replace("_", ".")
                .InvoiceTypeName = i.TYPE.DESCRIPTION
                ' The delivery number becomes zero-padded text of at least six characters, so 42
                ' gives "000042". PadLeft never truncates, so longer numbers are kept whole.
                .InvoiceTypeSeries = i.NUMBER.ToString.PadLeft(6, "0")
                .InvoiceTypeSeriesName = ""
                .InvoiceTypeNumber = i.SERIE.CODE
                .InvoiceTypeNumberName = ""
                .Currency = "EURO"
                .CurrencyCode = "EUR"
                ' Boolean.ToString yields "True" or "False", and ToLower turns that into the
                ' "true" or "false" text these string fields carry. Retail is defined here as the
                ' opposite of IsWholesale.
                .IsRetailInvoice = (Not IsWholesale(i.TYPE.MyDataCode)).ToString.ToLower()
                .IsDelayedInvoice = False.ToString.ToLower
                .DelayedDocumentID = ""
                .selfPricing = i.TYPE.selfPricing.ToString.ToLower()
                .vatPaymentSuspension = False.ToString.ToLower
                ' A correlated mark is sent only for types outside RetailDocuments, and only when
                ' the delivery has a parent whose TaxMark is set. Otherwise CorrelatedInvoices
                ' keeps its default.
                If Not RetailDocuments.Contains(i.TYPE.MyDataCode) AndAlso Not Equals(i.Parent, Nothing) AndAlso Not Equals(i.Parent.TaxMark, Nothing) Then
                    .CorrelatedInvoices = i.Parent.TaxMark.ToString
                End If
                .CustomerComments = Nothing
                .transmissionFailure = Nothing
                .SubmissionToMyDATA = True.ToString.ToLower()

                ' Delivery notes take the dispatch date and time from ShipmentStartTime when it
                ' has a value and its date part is not earlier than PUBLISHED. Every other case,
                ' including all non-delivery-note types, uses the current date and clock time at
                ' conversion.
                If isDeliveryNote(i.TYPE.MyDataCode, False) AndAlso i.ShipmentStartTime.HasValue AndAlso i.ShipmentStartTime.Value.Date >= i.PUBLISHED Then
                    .dispatchDate = i.ShipmentStartTime.Value.Date.ToString("yyyy-MM-dd")
                    .dispatchTime = i.ShipmentStartTime.Value.ToString("HH:mm:ss")
                Else
                    .dispatchDate = Date.Today.Date.ToString("yyyy-MM-dd")
                    .dispatchTime = Date.Now.ToString("HH:mm:ss")
                End If
                .vehicleNumber = i.Truck.Plate
                .WebOrderNumber = Nothing
                .StoreComments = Nothing
                ' The shipping purpose enum is sent as its numeric value in text, so a member
                ' whose value is 3 becomes "3".
                .movePurpose = CStr(CInt(i.ShippingPurpose.MyDataCode))
                .ShippingMethod = i.ShippingMethod.DESCRIPTION

                ' Issuer data comes from the branch's company, with fallbacks for missing values:
                ' an empty street becomes "", an empty city "-" and an empty postal code "00000".
                ' Phone and fax are both listed even when empty, and the VAT number is delegated
                ' to GetIssuerVat.
                .Issuer = New Schema.Invoice.Issuer With
                                {.CompanyName = i.Branch.Company.DESCRIPTION,
                                 .CompanyAddress = New Schema.Invoice.CompanyAddress() With
                                {
                                    .Street = IIf(String.IsNullOrEmpty(i.Branch.Company.Address), "", i.Branch.Company.Address),
                                    .City = IIf(String.IsNullOrEmpty(i.Branch.Company.City.DESCRIPTION), "-", i.Branch.Company.City.DESCRIPTION),
                                    .Country = "GR",
                                    .CountryCode = "GR",
                                    .Number = "0",
                                    .Postal = IIf(String.IsNullOrEmpty(i.Branch.Company.AreaCode), "00000", i.Branch.Company.AreaCode)},
                                 .CompanyPhones = {i.Branch.Company.Phone, i.Branch.Company.Fax}.ToList(),
                                 .CompanyEmails = {i.Branch.Company.MainMail}.ToList(),
                                 .CompanyCurrency = "€",
                                 .CompanyVatNumber = GetIssuerVat(i),
                                 .CompanyTaxAuthority = i.Branch.Company.TaxOffice.DESCRIPTION,
                                 .CompanyBranch = i.Branch.MyDataCode,
                                 .CompanyBranchCode = "",
                                 .CompanyPosId = "",
                                 .CompanyActivity = i.Branch.Company.Profession.DESCRIPTION,
                                 .CompanyLegalName = ""}
                ' Wholesale types always get a customer. The Select Case is True only when there
                ' is no accepter (OID is Guid.Empty) and the type is inv_11_2; in that case the
                ' issuing company itself is written as the customer.
                If IsWholesale(i.TYPE.MyDataCode) Then
                    Select Case i.ACCEPTER.OID = System.Guid.Empty AndAlso i.TYPE.MyDataCode = invoiceType.inv_11_2
                        Case False
                            ' An empty accepter firm or VAT number is replaced by a fixed
                            ' retail-customer name and "000000000". An empty street or city
                            ' becomes "-" and an empty postal code "00000".
                            .Customer = New Schema.Invoice.Customer() With
                                {.CustomerName = IIf(String.IsNullOrEmpty(i.ACCEPTER.Firm), "Πελάτης Λιανικής", i.ACCEPTER.Firm),
                                .CustomerVatNumber = IIf(String.IsNullOrEmpty(i.ACCEPTER.Vat), "000000000", i.ACCEPTER.Vat),
                                .CustomerTaxAuthority = i.ACCEPTER.TaxOffice.DESCRIPTION,
                                .CustomerTypeId = i.ACCEPTER.Profession.DESCRIPTION,
                                .CustomerAddress = New Schema.Invoice.CustomerAddress() With
                                {
                                    .Street = IIf(String.IsNullOrEmpty(i.ACCEPTER.Address), "-", i.ACCEPTER.Address),
                                    .Country = 0,
                                    .CountryCode = "GR",
                                    .Number = 0,
                                    .Postal = IIf(String.IsNullOrEmpty(i.ACCEPTER.AreaCode), "00000", i.ACCEPTER.AreaCode),
                                    .City = IIf(String.IsNullOrEmpty(i.ACCEPTER.Region.City.DESCRIPTION), "-", i.ACCEPTER.Region.City.DESCRIPTION)},
                                .DeliveryAddress = New Schema.Invoice.DeliveryAddress()}
                            ' The initializer already placed an empty DeliveryAddress. It is
                            ' replaced only when the delivery has a real address record (non-empty
                            ' OID), and the values are copied without fallbacks.
                            If Not Equals(i.DeliveryAddress.OID, Guid.Empty) Then
                                _invoice.Customer.DeliveryAddress = New Schema.Invoice.DeliveryAddress
                                With _invoice.Customer.DeliveryAddress
                                    .Street = i.DeliveryAddress.Name
                                    .Country = 0
                                    .CountryCode = "GR"
                                    .Number = 0
                                    .Postal = i.DeliveryAddress.AreaCode
                                    .City = i.DeliveryAddress.Region.City.DESCRIPTION
                                End With
                            End If
                        Case True
                            .Customer = New Schema.Invoice.Customer() With
                                {.CustomerName = i.Branch.Company.DESCRIPTION,
                                .CustomerVatNumber = i.Branch.Company.Vat,
                                .CustomerTaxAuthority = i.Branch.Company.TaxOffice.DESCRIPTION,
                                .CustomerTypeId = i.Branch.Company.Profession.DESCRIPTION,
                                .CustomerAddress = New Schema.Invoice.CustomerAddress() With
                                {.Street = IIf(String.IsNullOrEmpty(i.Branch.Company.Address), "-", i.Branch.Company.Address),
                                    .Country = 0,
                                    .CountryCode = "GR",
                                    .Number = 0,
                                    .Postal = IIf(String.IsNullOrEmpty(i.Branch.Company.AreaCode), "00000", i.Branch.Company.AreaCode),
                                    .City = IIf(String.IsNullOrEmpty(i.Branch.Company.City.DESCRIPTION), "-", i.Branch.Company.City.DESCRIPTION)
                                }, .DeliveryAddress = New Schema.Invoice.DeliveryAddress()}

                            ' In the self-addressed case, a missing delivery address is filled
                            ' with "-" placeholders. An existing one leaves the empty object from
                            ' the initializer in place.
                            If Equals(i.DeliveryAddress.OID, Guid.Empty) Then
                                _invoice.Customer.DeliveryAddress = New Schema.Invoice.DeliveryAddress
                                With _invoice.Customer.DeliveryAddress
                                    .Street = "-"
                                    .Country = 0
                                    .CountryCode = "GR"
                                    .Number = 0
                                    .Postal = "-"
                                    .City = "-"
                                End With
                            Else

                            End If
                    End Select
                Else
                    ' Among non-wholesale types, only delivery notes get a Customer; other retail
                    ' types leave it unset.
                    If isDeliveryNote(i.TYPE.MyDataCode, False) Then
                        Select Case i.ACCEPTER.OID = System.Guid.Empty AndAlso i.TYPE.MyDataCode = invoiceType.inv_11_2
                            Case False
                                .Customer = New Schema.Invoice.Customer() With
                                {.CustomerName = IIf(String.IsNullOrEmpty(i.ACCEPTER.Firm), "Πελάτης Λιανικής", i.ACCEPTER.Firm),
                                .CustomerVatNumber = IIf(String.IsNullOrEmpty(i.ACCEPTER.Vat), "000000000", i.ACCEPTER.Vat),
                                .CustomerTaxAuthority = i.ACCEPTER.TaxOffice.DESCRIPTION,
                                .CustomerTypeId = i.ACCEPTER.Profession.DESCRIPTION,
                                .CustomerAddress = New Schema.Invoice.CustomerAddress() With
                                {
                                    .Street = IIf(String.IsNullOrEmpty(i.ACCEPTER.Address), "-", i.ACCEPTER.Address),
                                    .Country = 0,
                                    .CountryCode = "GR",
                                    .Number = 0,
                                    .Postal = IIf(String.IsNullOrEmpty(i.ACCEPTER.AreaCode), "00000", i.ACCEPTER.AreaCode),
                                    .City = IIf(String.IsNullOrEmpty(i.ACCEPTER.Region.City.DESCRIPTION), "-", i.ACCEPTER.Region.City.DESCRIPTION)},
                                .DeliveryAddress = New Schema.Invoice.DeliveryAddress()}

                                If Not Equals(i.DeliveryAddress.OID, Guid.Empty) Then
                                    _invoice.Customer.DeliveryAddress = New Schema.Invoice.DeliveryAddress
                                    With _invoice.Customer.DeliveryAddress
                                        .Street = i.DeliveryAddress.Name
                                        .Country = 0
                                        .CountryCode = "GR"
                                        .Number = 0
                                        .Postal = i.DeliveryAddress.AreaCode
                                        .City = i.DeliveryAddress.Region.City.DESCRIPTION
                                    End With
                                End If
                            Case True
                                ' With no accepter on an inv_11_2 note, a generic customer is sent
                                ' with VAT number "000000000" and "-" tax fields, addressed at the
                                ' issuing company.
                                .Customer = New Schema.Invoice.Customer() With
                                {.CustomerName = "ΔΙΑΦΟΡΟΙ ΠΕΛΑΤΕΣ",
                                .CustomerVatNumber = "000000000",
                                .CustomerTaxAuthority = "-",
                                .CustomerTypeId = "-",
                                .CustomerAddress = New Schema.Invoice.CustomerAddress() With
                                {.Street = IIf(String.IsNullOrEmpty(i.Branch.Company.Address), "-", i.Branch.Company.Address),
                                    .Country = 0,
                                    .CountryCode = "GR",
                                    .Number = 0,
                                    .Postal = IIf(String.IsNullOrEmpty(i.Branch.Company.AreaCode), "00000", i.Branch.Company.AreaCode),
                                    .City = IIf(String.IsNullOrEmpty(i.Branch.Company.City.DESCRIPTION), "-", i.Branch.Company.City.DESCRIPTION)
                                }, .DeliveryAddress = New Schema.Invoice.DeliveryAddress()}

                                ' The placeholder rule matches the wholesale branch: dashes when
                                ' there is no delivery address record, the empty initializer
                                ' object otherwise.
                                If Equals(i.DeliveryAddress.OID, Guid.Empty) Then
                                    _invoice.Customer.DeliveryAddress = New Schema.Invoice.DeliveryAddress
                                    With _invoice.Customer.DeliveryAddress
                                        .Street = "-"
                                        .Country = 0
                                        .CountryCode = "GR"
                                        .Number = 0
                                        .Postal = "-"
                                        .City = "-"
                                    End With
                                Else

                                End If
                        End Select
                    End If
                End If

                ' GroupCodes decides the line layout. False gives one line per service detail of
                ' each carpet; True gives one line per distinct service, unit and exemption across
                ' all carpets.
                .lstLineItem = New List(Of Schema.Invoice.lstLineItem)
                Dim group_code As Boolean = GroupCodes(i)
                If Not group_code Then
                    ' A carpet counts only if at least one detail has Value plus ValueSK above
                    ' zero. Carpets are ordered by OID and their details by ServiceType, which
                    ' fixes the line order and numbering.
                    For Each _Outgoing In i.Outgoings.Where(Function(o) o.Carpet.CarpetDetails.Sum(Function(t) If(t.Value + t.ValueSK > 0, 1, 0)) <> 0).OrderBy(Function(iii) iii.Carpet.OID)
                        Dim ss = _Outgoing.Carpet.CarpetDetails.OrderBy(Function(iiii) iiii.Service.ServiceType)

                        For Each task As Task In ss
                            Dim _LineItem As New Schema.Invoice.lstLineItem

                            With _LineItem
                                ' Numbering reads the shared list's count before the Add at the
                                ' end of the loop body, so lines run 1, 2, 3 across all carpets
                                ' without gaps. Adding items anywhere else would shift the
                                ' numbers.
                                .LineNumber = _invoice.lstLineItem.Count + 1
                                .Barcode = _Outgoing.Carpet.OID
                                .Name = $"{_Outgoing.Carpet.Categorie.DESCRIPTION} {task.Service.DESCRIPTION}"
                                .Quantity = task.Quantity
                                .MeasurementUnit = GetUnit(task.Unit)
                                ' Delivery notes skip this block, so their lines carry only
                                ' barcode, name, quantity and unit, and amounts stay at their
                                ' defaults.
                                If Not isDeliveryNote(i.TYPE.MyDataCode, False) Then
                                    ' Discounts apply in sequence, rounding to two decimals after
                                    ' each step. NetValue 100.00 with an outgoing discount of 10
                                    ' gives 90.00, and an invoice discount of 5 then gives 85.50.
                                    .Total = Math.Round(Math.Round(task.NetValue * ((100 - _Outgoing.DiscountRate) / 100), 2) * (100 - i.DiscountRate) / 100, 2)
                                    ' ReasonForTaxExp is set only when the exemption differs from
                                    ' ve_0. That value then drives both GetVatCategory and the VAT
                                    ' rate.
                                    If _Outgoing.VatExemption <> vatExemptionCategory.ve_0 Then
                                        .ReasonForTaxExp = _Outgoing.VatExemption
                                    End If
                                    .VATCategory = GetVatCategory(i.ACCEPTER.TaxStatus, task.Service.TaxScale, .ReasonForTaxExp)
                                    ' GetVatPercent is used as a fraction: a Total of 85.50 at
                                    ' 0.24 gives a VATAmount of 20.52, and VATPerc below becomes
                                    ' 24.
                                    .VATAmount = Math.Round(.Total * GetVatPercent(.VATCategory, .ReasonForTaxExp), 2)
                                    .TotalWithVAT = .Total + .VATAmount
                                    ' UnitPrice is derived back from the discounted total rather
                                    ' than taken from a price list, so 85.50 over a quantity of 3
                                    ' gives 28.50.
                                    .UnitPrice = Math.Round(.Total / .Quantity, 2)
                                    .VATPerc = GetVatPercent(.VATCategory, _Outgoing.VatExemption) * 100
                                    ' Income codes are read from the carpet's first detail, not
                                    ' from the current task, so all lines of one carpet share
                                    ' them.
                                    .IncomeCode = (_Outgoing.Carpet.CarpetDetails.First.Service.incomeClassification).ToString
                                    Dim is_whole_sale_deliveryNote = IsWholesale(i.TYPE.MyDataCode)
                                    ' Wholesale types take incomeClassificationCode and other
                                    ' types take incomeClassificationCode1; Case vat matches True.
                                    Select Case is_whole_sale_deliveryNote
                                        Case False
                                            .EInvoiceIncomeClassTypeCode = (_Outgoing.Carpet.CarpetDetails.First.Service.incomeClassificationCode1).ToString
                                        Case vat
                                            .EInvoiceIncomeClassTypeCode = (_Outgoing.Carpet.CarpetDetails.First.Service.incomeClassificationCode).ToString
                                    End Select
                                End If
                            End With
                            _invoice.lstLineItem.Add(_LineItem)
                        Next
                    Next
                Else
                    ' This Select runs only when group_code is True, so Case vat always matches.
                    Select Case group_code
                        Case vat
                            ' The anonymous types use Key fields, so GroupBy compares service,
                            ' unit and exemption by value and yields each combination once,
                            ' ordered by ServiceType.
                            For Each _service In i.Outgoings.SelectMany(Function(xx) xx.Carpet.CarpetDetails.Select(Function(xa) New With {.Service = xa.Service, .Unit = xa.Unit, .vatExemptionCategory = xx.VatExemption})).ToList.GroupBy(Function(g) New With {Key .Service = g.Service, Key .Unit = g.Unit, Key .Exemption = g.vatExemptionCategory}).Select(Function(y) New With {Key .Service = y.Key.Service, Key .Unit = y.Key.Unit, Key .Exemption = y.Key.Exemption}).OrderBy(Function(az) az.Service.ServiceType).ToList
                                ' For each combination, every matching detail across all outgoings
                                ' is gathered again. Unlike the per-carpet path, there is no Value
                                ' or ValueSK filter here.
                                Dim alist = i.Outgoings.SelectMany(Function(xx) xx.Carpet.CarpetDetails.Select(Function(xa) New With {.Service = xa.Service, .quantity = xa.Quantity, .Unit = xa.Unit, .Exemption = xx.VatExemption, .NetAmount = xa.NetValue * 100 / 100, .Discount = xa.Discount * 100 / 100}).Where(Function(q) q.Service.Equals(_service.Service)).Where(Function(qq) qq.Unit = _service.Unit).Where(Function(qqq) qqq.Exemption = _service.Exemption)).ToList

                                Dim _LineItem As New Schema.Invoice.lstLineItem
                                With _LineItem
                                    .LineNumber = _invoice.lstLineItem.Count + 1
                                    ' The service CODE must be numeric text, because CLng throws
                                    ' InvalidCastException otherwise.
                                    .Barcode = CLng(_service.Service.CODE)
                                    .Name = _service.Service.DESCRIPTION
                                    .Quantity = alist.Sum(Function(s) s.quantity)
                                    .MeasurementUnit = GetUnit(_service.Unit)
                                    ' Net amounts are summed, then the plain average of the
                                    ' details' Discount is applied, then the invoice discount. For
                                    ' example, details of 50.00 and 30.00 with discounts 10 and 20
                                    ' average 15, giving 68.00, and an invoice discount of 0 keeps
                                    ' 68.00.
                                    .Total = Math.Round(Math.Round(alist.Sum(Function(s) s.NetAmount) * ((100 - alist.Average(Function(a) a.Discount)) / 100), 2) * (100 - i.DiscountRate) / 100, 2)
                                    If _service.Exemption <> vatExemptionCategory.ve_0 Then
                                        .ReasonForTaxExp = _service.Exemption
                                    End If

                                    .VATCategory = GetVatCategory(i.ACCEPTER.TaxStatus, _service.Service.TaxScale, .ReasonForTaxExp)
                                    .VATAmount = Math.Round(.Total * GetVatPercent(.VATCategory, .ReasonForTaxExp), 2)
                                    .TotalWithVAT = .Total + .VATAmount
                                    ' Quantity is the sum across all grouped details, so this unit
                                    ' price is an average over those details.
                                    .UnitPrice = Math.Round(.Total / .Quantity, 2)
                                    .VATPerc = GetVatPercent(.VATCategory, _service.Exemption) * 100
                                    .IncomeCode = (_service.Service.incomeClassification).ToString
                                    Dim is_whole_sale_deliveryNote = IsWholesale(i.TYPE.MyDataCode)
                                    Select Case is_whole_sale_deliveryNote
                                        Case False
                                            .EInvoiceIncomeClassTypeCode = _service.Service.incomeClassificationCode1.ToString
                                        Case vat
                                            .EInvoiceIncomeClassTypeCode = _service.Service.incomeClassificationCode.ToString
                                    End Select
                                End With
                                _invoice.lstLineItem.Add(_LineItem)
                            Next
                    End Select
                End If
                ' One payment entry is created per iPayment. Delivery notes send a zero amount and
                ' the POS terminal id; other types send the paid value and an empty terminal id.
                ' IIf evaluates both branches, so iPayment.POS is read for every payment.
                .Payment = New List(Of Schema.Invoice.payment)

                For Each iPayment As iPayment In i.iPayments
                    .Payment.Add(New Schema.Invoice.payment() With {
                                 .PaymentMethodType = iPayment.Method.DESCRIPTION,
                                 .PaymentMethodTypeCode = CInt(iPayment.Method.MyDataCode).ToString(),
                                 .PaymentAmount = IIf(isDeliveryNote(i.TYPE.MyDataCode, False), 0.0, iPayment.Value),
                                 .transactionId = iPayment.aadeTransactionId,
                                 .signatureAuthor = "111",
                                 .signature = iPayment.signature,
                                 .terminalId = IIf(isDeliveryNote(i.TYPE.MyDataCode, False), iPayment.POS.TerminalID, "")
                                 })
                Next

                .Summary = New Schema.Invoice.Summary
                ' Delivery notes send a zero summary; other types copy the net, tax and payable
                ' amounts from the delivery.
                If isDeliveryNote(i.TYPE.MyDataCode, False) Then
                    With .Summary
                        .totalNetValue = 0
                        .totalVatAmount = 0
                        .totalGrossValue = 0
                    End With
                Else
                    With .Summary
                        .totalNetValue = i.NetAmount
                        .totalVatAmount = i.Tax
                        .totalGrossValue = i.PayableAmount
                    End With
                End If
                ' Per-line rounding can leave line totals off the summary. When the summary gross
                ' differs from the line sum, the gap between the summary net and the line sum is
                ' added to the first line holding the largest Total. For example, a net of 100.00
                ' over three lines of 33.33 adds 0.01 to the first line, making it 33.34.
                If _invoice.lstLineItem.Count > 0 Then
                    Dim Lines_sum = _invoice.lstLineItem.Select(Function(ii) ii.Total).Sum()
                    If (.Summary.totalGrossValue - Lines_sum) <> 0 Then
                        Dim max_Value = _invoice.lstLineItem.Select(Function(y) y.Total).Max
                        _invoice.lstLineItem.First(Function(c) c.Total = max_Value).Total += (.Summary.totalNetValue - Lines_sum)
                    End If
                End If


                ' The VAT gap between summary and lines goes onto the line with the largest Total,
                ' not the largest VAT. This step has no line-count guard, so with no lines and a
                ' nonzero summary VAT, Max on the empty sequence throws.
                Dim total As Decimal = _invoice.lstLineItem.Select(Function(ii) ii.VATAmount).Sum()
                If (.Summary.totalVatAmount - total) <> 0 Then
                    Dim max_Value = _invoice.lstLineItem.Select(Function(y) y.Total).Max
                    _invoice.lstLineItem.First(Function(c) c.Total = max_Value).VATAmount += (.Summary.totalVatAmount - total)
                End If
                ' The breakdown is built after both adjustments so it includes them. Lines are
                ' grouped by VATPerc, and each group sums Total and VATAmount. A rate of 24
                ' produces the name "ΦΠΑ 24.00%", with the decimal separator taken from the
                ' current culture.
                .VatAnalysis = New List(Of Schema.Invoice.VatAnalysis)
                ' VAT (Accumulative Field)
                Dim taxAmount = _invoice.lstLineItem.GroupBy(Function(g) New With {Key .Prc = g.VATPerc}). _
                                                     Select(Function(s) New With {.PRC = s.Key.Prc, .Sum = s.Sum(Function(ss) ss.Total), .Vat = s.Sum(Function(ss) ss.VATAmount)}).ToList()
                Dim VatAnalysis = taxAmount.Select(Function(x) New Schema.Invoice.VatAnalysis() With
                                                         {.Name = $"ΦΠΑ {x.PRC:0.00}%",
                .Percentage = x.PRC,
                .VatAmount = System.Math.Round(x.Vat, 2),
                .UnderlyingValue = System.Math.Round(x.Sum, 2)
                                                         })

                ' The Select above is lazy, and AddRange enumerates it here, after all line
                ' adjustments are done.
                .VatAnalysis.AddRange(VatAnalysis)
                ' The delivery's OID is stored as text in CustomField1, so the generated document
                ' carries the source delivery's identifier.
                .CustomField1 = i.OID.ToString
            End With
            Return _invoice
        End Function

    End Module

End Namespace
