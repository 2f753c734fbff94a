' Converts one persisted sale into a Schema.Invoice.invoice ready for submission to myDATA. It
' fills the header, issuer and customer from the sale's related records, choosing the customer
' layout by document kind. It then spreads the sale's overall discount over the line items,
' computes each line's VAT, and copies the payments and header totals. Finally it shifts any
' rounding difference onto the largest line and groups the lines into a per-rate VAT analysis.
' Classification of the document kind and VAT lookups come from the IsWholesale, isDeliveryNote,
' GetVatCategory and GetVatPercent helpers of the Helper module.
Imports NortaVan.Core.General
Imports NortaVan.Core.General.MyData
Imports NortaVan.Utils.MyData.Simply.Schema
Imports ABC = NortaVan.Data.PersistentObjects.Model

Namespace Simply

    Partial Public Module Helper

#Region "Invoice"

        ''' <summary>
        ''' Reads TYPE, Branch.Company, Truck, ShippingPurpose, ShippingMethod, ACCEPTER and their
        ''' nested descriptions without null checks, so each must be loaded on the sale or a
        ''' NullReferenceException escapes through the Catch below.
        ''' </summary>
        Public Function Invoice(ByVal i As ABC.Sale) As Schema.Invoice.invoice

            Dim myInvoice = New Schema.Invoice.invoice
            Try
                With myInvoice
                    .ActionTypeId = 1
                    ' Dates are written as invariant-pattern text such as "2024-03-05", and the
                    ' time part of PUBLISHED is dropped.
                    .InvoiceDate = i.PUBLISHED.Date.ToString("yyyy-MM-dd")

                    ' The myDATA enum name is turned into the dotted type code: "inv_" is removed
                    ' and each remaining underscore becomes a dot, so a name like inv_2_1 gives
                    ' "2.1".
                    .InvoiceTypeCode = i.TYPE.MyDataCode.ToString.Replace("inv_", "").Replace("_", ".")
                    .InvoiceTypeName = i.TYPE.DESCRIPTION
                    ' The sale number is padded to six digits, so 42 becomes "000042". Longer
                    ' numbers are left as they are. The number goes into the Series field, while
                    ' the series code goes into InvoiceTypeNumber.
                    .InvoiceTypeSeries = i.NUMBER.ToString.PadLeft(6, "0"c)
                    .InvoiceTypeSeriesName = ""
                    .InvoiceTypeNumber = i.SERIE.CODE
                    .InvoiceTypeNumberName = ""

                    ' Currency is fixed to euro whatever the sale holds.
                    .Currency = "EURO"
                    .CurrencyCode = "EUR"

                    ' Booleans are sent as lowercase text, "true" or "false", which is why each
                    ' flag goes through ToString.ToLower.
                    .IsRetailInvoice = (Not IsWholesale(i.TYPE.MyDataCode)).ToString.ToLower
                    .IsDelayedInvoice = False.ToString.ToLower
                    .DelayedDocumentID = ""

                    .selfPricing = i.TYPE.selfPricing.ToString.ToLower
                    .vatPaymentSuspension = False.ToString.ToLower

                    ' A correlated mark is set only for non-retail document types whose parent
                    ' sale exists and already has a TaxMark. Otherwise CorrelatedInvoices keeps
                    ' its default.
                    If Not (RetailDocuments.Contains(i.TYPE.MyDataCode)) AndAlso (Not Equals(i.Parent, Nothing)) AndAlso (Not Equals(i.Parent.TaxMark, Nothing)) Then
                        .CorrelatedInvoices = i.Parent.TaxMark.ToString
                    End If
                    .CustomerComments = Nothing
                    .transmissionFailure = Nothing

                    .SubmissionToMyDATA = True.ToString.ToLower

                    ' The real shipment start is used only for delivery notes that have one not
                    ' dated before PUBLISHED. In every other case the current date and time are
                    ' stamped, so the output changes with the moment of the call.
                    If isDeliveryNote(i.TYPE.MyDataCode, False) AndAlso i.ShipmentStartTime.HasValue AndAlso (i.ShipmentStartTime.Value.Date >= i.PUBLISHED) Then
                        .dispatchDate = i.ShipmentStartTime.Value.Date.ToString("yyyy-MM-dd")
                        .dispatchTime = i.ShipmentStartTime.Value.ToString("HH:mm:ss") ' "10:55:00"
                    Else
                        .dispatchDate = System.DateTime.Today.Date.ToString("yyyy-MM-dd")
                        .dispatchTime = System.DateTime.Now.ToString("HH:mm:ss")
                    End If

                    .vehicleNumber = i.Truck.Plate


                    .WebOrderNumber = Nothing
                    .StoreComments = Nothing


                    .movePurpose = i.ShippingPurpose.MyDataCode
                    .ShippingMethod = i.ShippingMethod.DESCRIPTION

                    ' The issuer always comes from the sale's branch company. Country is hard-set
                    ' to "GR", the street number to "0", and the phone list holds phone then fax,
                    ' even when either is empty.
                    .Issuer = New Schema.Invoice.Issuer With {
                        .CompanyName = i.Branch.Company.DESCRIPTION,
                        .CompanyAddress = New Schema.Invoice.CompanyAddress With {
                            .Street = i.Branch.Company.Address,
                            .City = i.Branch.Company.City.DESCRIPTION,
                            .Country = "GR",
                            .CountryCode = "GR",
                            .Number = "0",
                            .Postal = i.Branch.Company.AreaCode
                        },
                        .CompanyPhones = {i.Branch.Company.Phone, i.Branch.Company.Fax}.ToList,
                        .CompanyEmails = {i.Branch.Company.MainMail}.ToList,
                        .CompanyCurrency = "€",
                        .CompanyVatNumber = GetIssuerVat(i),
                        .CompanyTaxAuthority = i.Branch.Company.TaxOffice.DESCRIPTION,
                        .CompanyBranch = i.Branch.MyDataCode,
                        .CompanyBranchCode = "",
                        .CompanyPosId = "",
                        .CompanyActivity = i.Branch.Company.Profession.DESCRIPTION,
                        .CompanyLegalName = ""
                    }

                    If IsWholesale(i.TYPE.MyDataCode) Then

                        ' Case 1 is picked only for a retail sales receipt with no real accepter
                        ' (empty OID). Every other wholesale-type sale takes case 0.
                        Select Case If(i.ACCEPTER.OID = Guid.Empty AndAlso (i.TYPE.MyDataCode = invoiceType.spr_retail_sales_receipt), 1, 0)
                            Case 0 'customer name branch

                                ' Empty accepter fields are replaced with placeholders: a generic
                                ' retail-customer name, nine zeros for the VAT number, "-" for
                                ' street and city, and "00000" for the postal code. The address
                                ' country is sent as 0.
                                .Customer = New Schema.Invoice.Customer With {
                                    .CustomerName = IIf(String.IsNullOrEmpty(i.ACCEPTER.Firm), "Πελάτης Λιανικής", i.ACCEPTER.Firm),
                                    .CustomerVatNumber = IIf(String.IsNullOrEmpty(i.ACCEPTER.Vat), "000000000", i.ACCEPTER.Vat),
                                    .CustomerTaxAuthority = i.ACCEPTER.TaxOffice.DESCRIPTION,
                                    .CustomerTypeId = i.ACCEPTER.Profession.DESCRIPTION,
                                    .CustomerAddress = New Schema.Invoice.CustomerAddress With {
                                        .Street = IIf(String.IsNullOrEmpty(i.ACCEPTER.Address), "-", i.ACCEPTER.Address),
                                        .Country = CType(0, Integer),
                                        .CountryCode = CountryCode(i.ACCEPTER.Region.City.Country),
                                        .Number = CType(0, Integer),
                                        .Postal = IIf(String.IsNullOrEmpty(i.ACCEPTER.AreaCode), "00000", i.ACCEPTER.AreaCode),
                                        .City = IIf(String.IsNullOrEmpty(i.ACCEPTER.Region.City.DESCRIPTION), "-", i.ACCEPTER.Region.City.DESCRIPTION)
                                   },
                                    .DeliveryAddress = New Schema.Invoice.DeliveryAddress()
                                }
                                ' The empty DeliveryAddress created above is replaced only when
                                ' the sale points to a stored delivery address, which is
                                ' recognised by a non-empty OID.
                                If Not Equals(i.DeliveryAddress.OID, Guid.Empty) Then

                                    .Customer.DeliveryAddress = New Schema.Invoice.DeliveryAddress With {
                                        .Street = i.DeliveryAddress.Name,
                                        .Country = CType(i.DeliveryAddress.Region.City.Country, Integer),
                                        .CountryCode = CountryCode(i.DeliveryAddress.Region.City.Country),
                                        .Number = CType(0, Integer),
                                        .Postal = i.DeliveryAddress.AreaCode,
                                        .City = i.DeliveryAddress.Region.City.DESCRIPTION
                                   }
                                End If

                            Case 1 'new customer

                                ' With no accepter, the issuing company itself is written as the
                                ' customer, and the country code is fixed to "GR".
                                .Customer = New Schema.Invoice.Customer With {
                                    .CustomerName = i.Branch.Company.DESCRIPTION,
                                    .CustomerVatNumber = i.Branch.Company.Vat,
                                    .CustomerTaxAuthority = i.Branch.Company.TaxOffice.DESCRIPTION,
                                    .CustomerTypeId = i.Branch.Company.Profession.DESCRIPTION,
                                    .CustomerAddress = New Schema.Invoice.CustomerAddress With {
                                        .Street = IIf(String.IsNullOrEmpty(i.Branch.Company.Address), "-", i.Branch.Company.Address),
                                        .Country = CType(0, Integer),
                                        .CountryCode = "GR",
                                        .Number = CType(0, Integer),
                                        .Postal = IIf(String.IsNullOrEmpty(i.Branch.Company.AreaCode), "00000", i.Branch.Company.AreaCode),
                                        .City = IIf(String.IsNullOrEmpty(i.Branch.Company.City.DESCRIPTION), "-", i.Branch.Company.City.DESCRIPTION)
                                   },
                                    .DeliveryAddress = New Schema.Invoice.DeliveryAddress()
                                }

                                ' When the sale has no stored delivery address, placeholder "-"
                                ' values are written. The country code is still read through
                                ' i.DeliveryAddress, so that object must exist.
                                If Equals(i.DeliveryAddress.OID, Guid.Empty) Then
                                    .Customer.DeliveryAddress = New Schema.Invoice.DeliveryAddress With {
                                        .Street = "-",
                                        .Country = CType(0, Integer),
                                        .CountryCode = CountryCode(i.DeliveryAddress.Region.City.Country),
                                        .Number = CType(0, Integer),
                                        .Postal = "-",
                                        .City = "-"
                                   }
                                End If
                        End Select

                    ElseIf isDeliveryNote(i.TYPE.MyDataCode, False) Then

                        ' For delivery notes the numeric country is taken from the accepter's
                        ' city, unlike the wholesale case, and CustomerBranch comes from the
                        ' delivery address. Sales that are neither wholesale nor delivery notes
                        ' leave Customer unset.
                        .Customer = New Schema.Invoice.Customer With {
                            .CustomerName = IIf(String.IsNullOrEmpty(i.ACCEPTER.Firm), "Πελάτης Λιανικής", i.ACCEPTER.Firm),
                            .CustomerVatNumber = IIf(String.IsNullOrEmpty(i.ACCEPTER.Vat), "000000000", i.ACCEPTER.Vat),
                            .CustomerTaxAuthority = i.ACCEPTER.TaxOffice.DESCRIPTION,
                            .CustomerTypeId = i.ACCEPTER.Profession.DESCRIPTION,
                            .CustomerAddress = New Schema.Invoice.CustomerAddress With {
                                .Street = IIf(String.IsNullOrEmpty(i.ACCEPTER.Address), "-", i.ACCEPTER.Address),
                                .Country = CType(i.ACCEPTER.Region.City.Country, Integer),
                                .CountryCode = CountryCode(i.ACCEPTER.Region.City.Country),
                                .Number = CType(0, Integer),
                                .Postal = IIf(String.IsNullOrEmpty(i.ACCEPTER.AreaCode), "00000", i.ACCEPTER.AreaCode),
                                .City = IIf(String.IsNullOrEmpty(i.ACCEPTER.Region.City.DESCRIPTION), "-", i.ACCEPTER.Region.City.DESCRIPTION)
                           },
                            .CustomerBranch = i.DeliveryAddress.Branch,
                            .DeliveryAddress = New Schema.Invoice.DeliveryAddress()
                        }

                        If Not Equals(i.DeliveryAddress.OID, Guid.Empty) Then
                            .Customer.DeliveryAddress = New Schema.Invoice.DeliveryAddress With {
                                .Street = i.DeliveryAddress.Name,
                                .Country = CType(i.DeliveryAddress.Region.City.Country, Integer),
                                .CountryCode = CountryCode(i.DeliveryAddress.Region.City.Country),
                                .Number = CType(0, Integer),
                                .Postal = i.DeliveryAddress.AreaCode,
                                .City = i.DeliveryAddress.Region.City.DESCRIPTION
                           }
                        End If

                    End If

                    .lstLineItem = New List(Of Schema.Invoice.lstLineItem)

                    ' The header-level discount is expressed as a fraction of gross. For example,
                    ' gross 200 and net 180 give 1 - 0.9 = 0.1. A gross of zero or less leaves the
                    ' rate at 0, which avoids a division by zero.
                    Dim discountRate As Decimal = 0
                    If (i.GrossAmount > 0) Then
                        discountRate = 1 - (i.NetAmount / i.GrossAmount)
                    End If

                    For Each l As ABC.SaleItem In i.SaleItems
                        Dim myLine = New Schema.Invoice.lstLineItem()
                        With myLine
                            ' Numbering is 1-based and follows insertion order, because the count
                            ' is read before this line is added.
                            .LineNumber = myInvoice.lstLineItem.Count + 1
                            ' A numeric item code is used directly as the barcode. Otherwise one
                            ' is built from 2905 and the item counter padded to eight digits, so
                            ' counter 37 gives 290500000037.
                            If IsNumeric(l.Item.CODE) Then
                                .Barcode = CLng(l.Item.CODE)
                            Else
                                .Barcode = CLng($"{2905}{l.Item.Counter:00000000}")
                            End If

                            .Name = l.Item.DESCRIPTION
                            .Quantity = l.Quantity
                            .MeasurementUnit = GetUnit(l.Unit)
                            ' Each line carries its share of the header discount. NetValue 50 with
                            ' rate 0.1 gives 50 - 5.00 = 45.00.
                            .Total = l.NetValue - Math.Round(l.NetValue * discountRate, 2)

                            ' An exemption reason is set only for a non-zero category. Otherwise
                            ' ReasonForTaxExp keeps its default when it is passed to
                            ' GetVatCategory.
                            If Not (CInt(l.vatExemptionCategory) = 0) Then .ReasonForTaxExp = l.vatExemptionCategory

                            .VATCategory = GetVatCategory(i.ACCEPTER.TaxStatus, l.Item.TaxScale, .ReasonForTaxExp)
                            ' GetVatPercent returns a fraction, and VAT is computed on the
                            ' undiscounted NetValue. For example, 50 × 0.24 = 12.00, rounded to
                            ' cents.
                            .VATAmount = Math.Round(l.NetValue * (GetVatPercent(.VATCategory, .ReasonForTaxExp)), 2)
                            .TotalWithVAT = .Total + .VATAmount
                            ' The unit price is derived back from the discounted total, so 45.00
                            ' over 4 units gives 11.25.
                            .UnitPrice = Math.Round(.Total / .Quantity, 2)
                            ' Stored as a percentage, so 0.24 becomes 24. This value is the
                            ' grouping key for the VAT analysis below.
                            .VATPerc = GetVatPercent(.VATCategory, l.vatExemptionCategory) * 100

                            .IncomeCode = l.Item.incomeClassification.ToString


                            ' Retail and wholesale documents read different income classification
                            ' codes from the item.
                            Select Case IsWholesale(i.TYPE.MyDataCode)
                                Case False
                                    .EInvoiceIncomeClassTypeCode = l.Item.incomeClassificationCode1.ToString
                                Case True 'Income
                                    .EInvoiceIncomeClassTypeCode = l.Item.incomeClassificationCode.ToString
                            End Select

                        End With
                        myInvoice.lstLineItem.Add(myLine)
                    Next

                    .Payment = New List(Of Schema.Invoice.payment)()
                    ' Each stored payment becomes one entry. The method's myDATA code is sent as
                    ' its integer text, and signatureAuthor is a fixed value.
                    For Each p As ABC.iPayment In i.iPayments
                        .Payment.Add(New Schema.Invoice.payment With {
                                        .PaymentMethodType = p.Method.DESCRIPTION,
                                        .PaymentMethodTypeCode = CType(p.Method.MyDataCode, Integer).ToString,
                                        .PaymentAmount = p.Value,
                                        .transactionId = p.aadeTransactionId,
                                        .signatureAuthor = "111",
                                        .signature = p.signature,
                                        .terminalId = p.POS.TerminalID
                                    })
                    Next

                    .Summary = New Schema.Invoice.Summary()
                    ' Delivery notes carry no monetary totals, so all three summary values are
                    ' zero. Other documents copy the sale's header net, tax and payable amounts.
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


                    Dim r00 As Decimal = .lstLineItem.Select(Function(ii) ii.Total).Sum
                    If (.Summary.totalGrossValue - r00) <> 0 Then
                        Dim maxTotal As Decimal = .lstLineItem.Max(Function(y) y.Total)
                        With .lstLineItem.First(Function(y) y.Total = maxTotal)
                            .Total += myInvoice.Summary.totalNetValue - r00
                        End With
                    End If
                    ' The VAT sum is reconciled the same way. The target line is chosen by Total,
                    ' after the adjustment above, and not by VAT amount.
                    Dim r01 As Decimal = .lstLineItem.Select(Function(ii) ii.VATAmount).Sum
                    If (.Summary.totalVatAmount - r01) <> 0 Then
                        Dim maxTotal As Decimal = .lstLineItem.Max(Function(y) y.Total)
                        With .lstLineItem.First(Function(y) y.Total = maxTotal)
                            .VATAmount += myInvoice.Summary.totalVatAmount - r01
                        End With
                    End If

                    .VatAnalysis = New List(Of Schema.Invoice.VatAnalysis)()
                    ' Lines are grouped by VATPerc and their totals and VAT are summed per rate.
                    ' For example, two 24% lines of 45.00 and 30.00 give one entry named "ΦΠΑ
                    ' 24.00%" with an underlying value of 75.00. The decimal separator in the name
                    ' follows the current culture.
                    Dim r02 As IEnumerable(Of Schema.Invoice.VatAnalysis) = .lstLineItem.GroupBy(Function(g) New With {Key .Prc = g.VATPerc}).Select(Function(s) New With {
                                                                                .PRC = s.Key.Prc,
                                                                                .Sum = s.Sum(Function(ss) ss.Total),
                                                                                .Vat = s.Sum(Function(ss) ss.VATAmount)}).ToList.Select(Function(x) New Schema.Invoice.VatAnalysis With {
                                                                                          .Name = $"ΦΠΑ {x.PRC:0.00}%",
                                                                                          .Percentage = x.PRC,
                                                                                          .VatAmount = Math.Round(x.Vat, 2),
                                                                                          .UnderlyingValue = Math.Round(x.Sum, 2)
                                                                                      })
                    .VatAnalysis.AddRange(r02)

                    ' The sale's OID is carried in the custom field, so a response can be matched
                    ' back to its sale.
                    .CustomField1 = i.OID.ToString
                End With
            Catch ex As Exception
                ' Any failure is rethrown to the caller, so a partly filled invoice is never
                ' returned.
                Throw ex
            End Try

            ' Reached only when every step above succeeded.
            Return myInvoice
        End Function

#End Region

    End Module
End Namespace
