' Converts one Payment record, with its related branch, company, customer, parent delivery or sale
' and payment entries, into a Simply invoice object for submission to myDATA. A single function
' fills the header, the issuer and, for wholesale types, the customer. It then builds line items
' from the parent Delivery or Sale, adds payments, and copies summary totals from that parent.
' Line totals and VAT are then nudged onto one line so they match the summary. Finally, a per-rate
' VAT analysis is grouped from the adjusted lines.
Imports DevExpress.Xpo
Imports NortaVan.Data.PersistentObjects.Model

Namespace Simply
Partial Public Module Helper

    ''' <summary>
    ''' Reads only from the payment and its navigation properties and returns a new invoice, so each
    ''' call yields an independent object.
    ''' </summary>
    Function Invoice(i As NortaVan.Data.PersistentObjects.Model.Payment) As Simply.Schema.Invoice.invoice
        Dim Result = New Simply.Schema.Invoice.invoice
        Try
            With Result
                .ActionTypeId = 1
                ' Formatting and reparsing the date drops the time part, so only the calendar day
                ' of PUBLISHED is sent.
                .InvoiceDate = CDate(i.PUBLISHED.Date.ToString("yyyy-MM-dd"))
                ' Turns the stored code into dotted form; for example, a code of "inv_1_1" becomes
                ' "1.1".
                .InvoiceTypeCode = i.TYPE.MyDataCode.ToString.Replace("inv_", "").Replace("_", ".")
                .InvoiceTypeName = i.TYPE.DESCRIPTION
                ' Zero-pads the payment number to six digits; for example, 42 becomes "000042".
                .InvoiceTypeSeries = i.NUMBER.ToString.PadLeft(6, "0"c)
                .InvoiceTypeSeriesName = ""
                .InvoiceTypeNumber = i.SERIE.CODE
                .InvoiceTypeNumberName = ""
                .Currency = "EURO"
                .CurrencyCode = "EUR"
                ' Boolean flags are sent as lowercase strings, so True becomes "true"; a retail
                ' invoice is any type the tools do not report as wholesale.
                .IsRetailInvoice = (Not MyData.Tools.IsWholesale(i.TYPE.MyDataCode)).ToString.ToLower
                .IsDelayedInvoice = False.ToString.ToLower
                .DelayedDocumentID = ""
                .selfPricing = i.TYPE.selfPricing.ToString.ToLower
                .vatPaymentSuspension = False.ToString.ToLower
                .CustomerComments = Nothing
                .transmissionFailure = Nothing
                .SubmissionToMyDATA = True.ToString.ToLower
                ' Dispatch date and time are filled only when a shipment start exists and falls on
                ' or after PUBLISHED; otherwise both stay unset.
                If i.ShipmentStartTime.HasValue AndAlso i.ShipmentStartTime.Value.Date >= i.PUBLISHED Then
                    .dispatchDate = i.ShipmentStartTime.Value.Date.ToString("yyyy-MM-dd")
                    .dispatchTime = i.ShipmentStartTime.Value.ToString("HH:mm:ss")
                End If
                .vehicleNumber = i.Truck.Plate
                .WebOrderNumber = Nothing
                .StoreComments = Nothing
                .movePurpose = i.ShippingPurpose.MyDataCode
                .ShippingMethod = i.ShippingMethod.DESCRIPTION
                .Issuer = New Simply.Schema.Invoice.Issuer With {
                .CompanyName = i.Branch.Company.DESCRIPTION,
                .CompanyAddress = New Simply.Schema.Invoice.CompanyAddress With {
                .Street = i.Branch.Company.Address,
                .City = i.Branch.Company.City.DESCRIPTION,
                .Country = 0,
                .CountryCode = "GR"
            },
                .CompanyPhones = New List(Of String)({i.Branch.Company.Phone, i.Branch.Company.Fax}),
                .CompanyEmails = New List(Of String)({i.Branch.Company.MainMail}),
                .CompanyCurrency = "€",
                .CompanyVatNumber = MyData.Tools.GetIssuerVat(i),
                .CompanyTaxAuthority = i.Branch.Company.TaxOffice.DESCRIPTION,
                .CompanyBranch = i.Branch.MyDataCode,
                .CompanyBranchCode = "",
                .CompanyPosId = "",
                .CompanyActivity = i.Branch.Company.Profession.DESCRIPTION,
                .CompanyLegalName = ""
            }

                ' Only wholesale types carry a customer block; retail invoices leave Customer
                ' unset.
                If MyData.Tools.IsWholesale(i.TYPE.MyDataCode) Then
                    .Customer = New Simply.Schema.Invoice.Customer With {
                    .CustomerName = i.ACCEPTER.Firm,
                    .CustomerVatNumber = i.ACCEPTER.Vat,
                    .CustomerTaxAuthority = i.ACCEPTER.TaxOffice.DESCRIPTION,
                    .CustomerTypeId = i.ACCEPTER.Profession.DESCRIPTION,
                    .CustomerAddress = New Simply.Schema.Invoice.CustomerAddress With {
                    .Street = i.ACCEPTER.Address,
                    .City = i.ACCEPTER.Region.City.DESCRIPTION,
                    .Country = 0,
                    .CountryCode = "GR"
            },
                    .DeliveryAddress = New Simply.Schema.Invoice.DeliveryAddress
                }
                End If

                ' The list is created before both loops, because each loop derives LineNumber from
                ' its running count.
                .lstLineItem = New List(Of Simply.Schema.Invoice.lstLineItem)

                ' Stays 0 in this function, so Sale line totals equal NetValue.
                Dim cpa_Discount = 0D
                ' Branches on the runtime type name of Parent; any parent other than Delivery or
                ' Sale produces no line items.
                Select Case i.Parent.GetType.Name
                    Case "Delivery"
                        ' CInt(True) is -1, so the sum is nonzero exactly when at least one carpet
                        ' detail has Value plus ValueSK above zero; only those outgoings are kept,
                        ' ordered by carpet OID.
                        For Each o In CType(i.Parent, Delivery).Outgoings.Where(Function(og) og.Carpet.CarpetDetails.Sum(Function(t) CInt((t.Value + t.ValueSK) > 0)) <> 0).OrderBy(Function(iii) iii.Carpet.OID)
                            ' One line item is produced per carpet detail, ordered by service type
                            ' within each carpet.
                            For Each t In o.Carpet.CarpetDetails.OrderBy(Function(iiii) iiii.Service.ServiceType)
                                Dim ti = New Simply.Schema.Invoice.lstLineItem
                                With ti
                                    ' Numbering is 1-based and continuous across all carpets,
                                    ' since it counts items already added.
                                    .LineNumber = Result.lstLineItem.Count + 1
                                    .Barcode = o.Carpet.OID
                                    .Name = $"{o.Carpet.Categorie.DESCRIPTION} {t.Service.DESCRIPTION}"
                                    .Quantity = t.Quantity
                                    .MeasurementUnit = MyData.Tools.GetUnit(t.Unit)
                                    ' Applies the outgoing discount, rounds, then applies the
                                    ' delivery discount and rounds again. For example, NetValue
                                    ' 100 with rates 10 and 5 gives 90.00 and then 85.50.
                                    .Total = Math.Round((Math.Round(t.NetValue * ((100 - o.DiscountRate) / 100), 2) * (100 - CType(i.Parent, Delivery).DiscountRate)) / 100, 2)

                                    Dim taxPerc As Decimal

                                    ' ReasonForTaxExp is set only for a real exemption; ti is new
                                    ' each pass, so a non-exempt line keeps the default.
                                    If o.VatExemption <> NortaVan.Core.General.MyData.vatExemptionCategory.ve_0 Then
                                        .ReasonForTaxExp = o.VatExemption
                                    End If

                                    ' The rate comes back as a fraction, so it is multiplied by
                                    ' 100 below for VATPerc.
                                    taxPerc = MyData.Tools.GetVatPercent(o.VatCategory, .ReasonForTaxExp)
                                    .VATCategory = 8
                                    .VATAmount = Math.Round(.Total * taxPerc, 2)
                                    .TotalWithVAT = .Total + .VATAmount
                                    ' Unit price is back-computed from the rounded discounted
                                    ' total rather than taken from the source record.
                                    .UnitPrice = Math.Round(.Total / .Quantity, 2)
                                    .VATPerc = taxPerc * 100
                                End With
                                Result.lstLineItem.Add(ti)
                            Next t
                        Next o

                    Case "Sale"
                        ' One line item per sale item, in collection order.
                        For Each t In CType(i.Parent, Sale).SaleItems
                            Dim ti = New Simply.Schema.Invoice.lstLineItem
                            With ti
                                .LineNumber = Result.lstLineItem.Count + 1
                                ' Numeric item codes serve directly as the barcode; others get a
                                ' fixed prefix followed by the item Counter padded to eight
                                ' digits.
                                If IsNumeric(t.Item.CODE) Then
                                    .Barcode = t.Item.CODE
                                Else
                                    .Barcode = $"2905{t.Item.Counter:00000000}"
                                End If
                                .Name = t.Item.DESCRIPTION
                                .Quantity = t.Quantity
                                .MeasurementUnit = MyData.Tools.GetUnit(t.Unit)
                                .Total = t.NetValue - Math.Round(t.NetValue * cpa_Discount, 2)
                                If t.vatExemptionCategory <> NortaVan.Core.General.MyData.vatExemptionCategory.ve_0 Then
                                    .ReasonForTaxExp = t.vatExemptionCategory
                                End If
                                ' The rate is looked up from the item's tax scale and the
                                ' exemption reason set just above.
                                Dim taxPerc = MyData.Tools.GetVatPercent(t.Item.TaxScale, .ReasonForTaxExp)
                                .VATCategory = 8
                                .VATAmount = Math.Round(t.NetValue * taxPerc, 2)
                                .TotalWithVAT = .Total + .VATAmount
                                .UnitPrice = Math.Round(.Total / .Quantity, 2)
                                .VATPerc = MyData.Tools.GetVatPercent(.VATCategory, t.vatExemptionCategory) * 100
                            End With
                            Result.lstLineItem.Add(ti)
                        Next t
                End Select

                .Payment = New List(Of Simply.Schema.Invoice.payment)
                ' One invoice payment entry is added per payment entry of the record, and the
                ' method code is sent as its integer value in text form.
                For Each py In i.iPayments
                    .Payment.Add(New Simply.Schema.Invoice.payment With {
                                .PaymentMethodType = py.Method.DESCRIPTION,
                                .PaymentMethodTypeCode = CInt(py.Method.MyDataCode).ToString,
                                .PaymentAmount = py.Value,
                                .transactionId = py.aadeTransactionId,
                                .signatureAuthor = "111",
                                .signature = py.signature,
                                 .terminalId = py.POS.TerminalID
                    })
                Next

                ' Summary totals are copied from the parent document rather than summed from the
                ' lines; the checks below reconcile the lines to them.
                .Summary = New Simply.Schema.Invoice.Summary
                Select Case i.Parent.GetType.Name
                    Case "Delivery"
                        Dim dl = CType(i.Parent, Delivery)
                        With .Summary
                            .totalNetValue = dl.NetAmount
                            .totalVatAmount = dl.Tax
                            .totalGrossValue = dl.PayableAmount
                        End With
                    Case "Sale"
                        Dim sl = CType(i.Parent, Sale)
                        With .Summary
                            .totalNetValue = sl.NetAmount
                            .totalVatAmount = sl.Tax
                            .totalGrossValue = sl.PayableAmount
                        End With
                End Select

                ' On a mismatch, the difference between totalNetValue and the line sum is added to
                ' the first line with the largest Total. For example, net 100.00 against a line
                ' sum of 99.99 adds 0.01 to that line.
                Dim sum = .lstLineItem.Select(Function(ii) ii.Total).Sum
                If .Summary.totalGrossValue - sum <> 0 Then
                    Dim maxTotal = .lstLineItem.Max(Function(y) y.Total)
                    Dim adjustItem = .lstLineItem.First(Function(y) y.Total = maxTotal)
                    adjustItem.Total += .Summary.totalNetValue - sum
                End If

                ' VAT rounding differences also go to the first line with the largest Total, not
                ' the largest VAT amount.
                Dim vatSum = .lstLineItem.Select(Function(ii) ii.VATAmount).Sum
                If .Summary.totalVatAmount - vatSum <> 0 Then
                    Dim maxVatTotal = .lstLineItem.Max(Function(y) y.Total)
                    Dim vatItem = .lstLineItem.First(Function(y) y.Total = maxVatTotal)
                    vatItem.VATAmount += .Summary.totalVatAmount - vatSum
                End If

                .VatAnalysis = New List(Of Simply.Schema.Invoice.VatAnalysis)
                ' Groups lines by VATPerc and sums the adjusted totals and VAT of each group, so
                ' the analysis reflects the corrections above.
                Dim fp = .lstLineItem.GroupBy(Function(g) New With {Key .Prc = g.VATPerc}).
                Select(Function(s) New With {.PRC = s.Key.Prc, .Sum = s.Sum(Function(ss) (ss.Total)), .Vat = s.Sum(Function(ss) (ss.VATAmount))}
                        ).ToList
                ' Each rate becomes one entry named with two decimals; for example, 24 gives "ΦΠΑ
                ' 24.00%". Amounts are rounded to two places.
                .VatAnalysis.AddRange(fp.Select(Function(x) New Simply.Schema.Invoice.VatAnalysis With {
                                      .Name = $"ΦΠΑ {x.PRC:0.00}%",
                                      .Percentage = x.PRC,
                                      .VatAmount = Math.Round(x.Vat, 2),
                                      .UnderlyingValue = Math.Round(x.Sum, 2)
                }))

                ' Carries the payment's OID as text so the invoice can be traced back to its
                ' source record.
                .CustomField1 = i.OID.ToString
            End With
        Catch ex As Exception
            ' Any failure while reading related objects propagates to the caller, so a partly
            ' filled Result is never returned.
            Throw ex
        End Try
        Return Result
    End Function
End Module
End Namespace
