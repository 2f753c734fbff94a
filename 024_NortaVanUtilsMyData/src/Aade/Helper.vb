' Turns stored delivery, sale and receipt documents into myDATA invoice objects, serializes them
' to XML, and calls the AADE myDATA REST service to submit, cancel and query documents. A document
' travels from Send to GetInvoiceType, then to the NewDocument overload for its XPO class, then
' through exportToStream and ReadFully, and back to Send. Send posts the XML and folds the answer
' or any failure into a SignResult. Each NewDocument fills issuer, counterpart, header, payments,
' rows and summary in that order, because the summary totals are checked against the rows already
' built. CancelDocument records its call in a log object the caller supplies. RequestMyIncome and
' RequestTransmittedDocs share CompanyRequest, which signs in with the company's own myDATA
' credentials instead of the fiscal printer's.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Core.General.MyData
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Web
Imports System.Net.Http
Imports System.Net.Http.Headers

Namespace Aade
''' <summary>
''' The public entry points are ReadFully, Send, CancelDocument, RequestMyIncome and
''' RequestTransmittedDocs; the document builders and serializers are private and are reached
''' through Send.
''' </summary>
Public Module Helper
    ''' <summary>
    ''' Builds the myDATA document for a delivery, whose rows come from its Outgoings and their
    ''' carpet details. The type's MyDataCode steers nearly every block. IsWholesale decides which
    ''' parties get addresses and which classification code a row uses. Membership in DeliveryNotes
    ''' zeroes amounts and drops currency and payments. isDeliveryNote(…, False) adds the shipping
    ''' header. Any exception is rethrown to the caller.
    ''' </summary>
    Private Function NewDocument(x As Data.PersistentObjects.Model.Delivery) As Schema.Invoice.AadeBookInvoiceType
        Dim result As Schema.Invoice.AadeBookInvoiceType = New Schema.Invoice.AadeBookInvoiceType
        Try
            With result
                ' The issuer always gets VAT number, branch and a fixed country of GR; its address
                ' and name are added below only for some types.
                .issuer = New Schema.Invoice.PartyType(x.TYPE.isDeliveryNote)
                With .issuer
                    .vatNumber = GetIssuerVat(x)
                    .country = "GR"
                    .branch = x.Branch.MyDataCode
                End With
                ' Wholesale issuers carry the company address with the house number fixed to "0",
                ' except for E3_782_011_TimologioActTrans_Dlvr_Note_Under_Delegat, which is sent
                ' without an issuer address.
                If IsWholesale(x.TYPE.MyDataCode) Then
                    With .issuer
                        If x.TYPE.MyDataCode <> invoiceType.E3_782_011_TimologioActTrans_Dlvr_Note_Under_Delegat Then
                            .address = New Schema.Invoice.AddressType With {
                            .street = x.Branch.Company.Address,
                            .number = "0",
                            .city = x.Branch.Company.City.DESCRIPTION,
                            .postalCode = x.Branch.Company.AreaCode
                            }
                        End If

                    End With
                End If
                ' For these two types the issuer also carries the company name, and the address
                ' number is set to "0". This writes into .address, so an address object must
                ' already be on the issuer when the step runs.
                If x.TYPE.MyDataCode = invoiceType.E3_210_Engrisi_Apodiksis_ Or
                    x.TYPE.MyDataCode = invoiceType.E3_220_2_Actionable_Retail_Sales_Note Then
                    With .issuer
                        .name = x.Branch.Company.DESCRIPTION
                        .address.number = "0"
                    End With
                End If
                ' Wholesale documents get a full counterpart: VAT number from GetCounterPartVat,
                ' branch 0 and the accepter's address. The name is left out for
                ' E3_782_011_TimologioActTrans_Dlvr_Note_Under_Delegat, matching how the issuer
                ' address is handled above.
                If IsWholesale(x.TYPE.MyDataCode) Then
                    .counterpart = New Schema.Invoice.PartyType(x.TYPE.isDeliveryNote)
                    With .counterpart
                        .vatNumber = GetCounterPartVat(x)
                        .country = "GR"
                        .branch = 0
                        If x.TYPE.MyDataCode <> invoiceType.E3_782_011_TimologioActTrans_Dlvr_Note_Under_Delegat Then
                            .name = NortaVan.Utils.MyData.Aade.Tools.CounterPartName(x)

                        End If
                        .address = New Schema.Invoice.AddressType With {
                            .street = x.ACCEPTER.Address,
                            .number = "0",
                            .city = x.ACCEPTER.Region.City.DESCRIPTION,
                            .postalCode = x.ACCEPTER.AreaCode
                        }
                    End With
                Else
                    ' Retail delivery notes still need a counterpart, so each empty accepter field
                    ' falls back to a fixed placeholder: a generic customer name, a placeholder
                    ' VAT number, "-" for street and city, and "00000" for the postal code. IIf
                    ' evaluates both of its arguments, so ACCEPTER.Region.City must be reachable
                    ' even when its description is empty.
                    If isDeliveryNote(x.TYPE.MyDataCode, False) Then
                        .counterpart = New Schema.Invoice.PartyType(x.TYPE.isDeliveryNote)
                        With .counterpart
                            .name = IIf(String.IsNullOrEmpty(x.ACCEPTER.Firm), "Πελάτης Λιανικής", x.ACCEPTER.Firm)
                            .vatNumber = IIf(String.IsNullOrEmpty(x.ACCEPTER.Vat), "000000000", x.ACCEPTER.Vat)
                            .country = "GR"
                            .branch = 0
                            .address = New Schema.Invoice.AddressType With {
                            .street = IIf(String.IsNullOrEmpty(x.ACCEPTER.Address), "-", x.ACCEPTER.Address),
                            .number = "0",
                            .postalCode = IIf(String.IsNullOrEmpty(x.ACCEPTER.AreaCode), "00000", x.ACCEPTER.AreaCode),
                            .city = IIf(String.IsNullOrEmpty(x.ACCEPTER.Region.City.DESCRIPTION), "-", x.ACCEPTER.Region.City.DESCRIPTION)
                            }
                        End With
                    End If
                End If

                .invoiceHeader = New Schema.Invoice.InvoiceHeaderType
                With .invoiceHeader
                    .series = x.SERIE.CODE
                    .aa = x.NUMBER
                    ' The enum member's name becomes the code myDATA expects. The "inv_" prefix is
                    ' dropped and the remaining underscores become dots, so a member named inv_1_1
                    ' is sent as "1.1".
                    .invoiceType = x.TYPE.MyDataCode.ToString.Replace("inv_", "").Replace("_", ".")
                    ' Only the date part of PUBLISHED is sent, in yyyy-MM-dd form; the time of day
                    ' is discarded.
                    .issueDate = x.PUBLISHED.ToString("yyyy-MM-dd")

                    ' Types in DeliveryNotes carry no currency; every other type is declared in
                    ' euro at an exchange rate of 1.
                    If Not DeliveryNotes.Contains(x.TYPE.MyDataCode) Then
                        .currency = "EUR"
                        .exchangeRate = 1
                    End If

                    ' The shipping header requires ShipmentStartTime to hold a value, because
                    ' .Value throws on an empty Nullable. DeliveryAddress must not be Nothing
                    ' either, because its OID is read below.
                    If isDeliveryNote(x.TYPE.MyDataCode, False) Then

                        ' The shipping purpose's MyDataCode is sent as its underlying integer.
                        .movePurpose = CType(x.ShippingPurpose.MyDataCode, Integer)
                        .dispatchDate = x.ShipmentStartTime.Value.ToString("yyyy-MM-dd")
                        .dispatchTime = x.ShipmentStartTime.Value.ToString("HH:mm:ss")
                        ' When there is no truck, vehicleNumber stays Nothing instead of failing.
                        .vehicleNumber = If(Not Object.Equals(x.Truck, Nothing), x.Truck.Plate, Nothing)
                        ' Goods load at the company address. When DeliveryAddress has an empty
                        ' OID, the delivery address is the accepter's and completeShippingBranch
                        ' is 0; otherwise the stored delivery address and its own Branch are used.
                        ' IIf evaluates both arguments before choosing, so both address objects
                        ' are built every time, and DeliveryAddress.Region.City must resolve even
                        ' when the accepter's address is the one sent.
                        .otherDeliveryNoteHeader = New Schema.Invoice.OtherDeliveryNoteHeaderType With {
                                        .loadingAddress = New Schema.Invoice.AddressType With {
                                                .street = x.Branch.Company.Address,
                                                .number = "0",
                                                .city = x.Branch.Company.City.DESCRIPTION,
                                                .postalCode = x.Branch.Company.AreaCode
                                                }, .deliveryAddress = IIf(Object.Equals(x.DeliveryAddress.OID, Guid.Empty),
                                            New Schema.Invoice.AddressType With {
                                                .street = x.ACCEPTER.Address,
                                                .number = "0",
                                                .city = x.ACCEPTER.Region.City.DESCRIPTION,
                                                .postalCode = x.ACCEPTER.AreaCode
                                            },
                                            New Schema.Invoice.AddressType With {
                                                    .street = x.DeliveryAddress.Name,
                                                    .number = "0",
                                                    .city = CType(x.DeliveryAddress.Region.City, Data.PersistentObjects.Model.Auxiliary).DESCRIPTION,
                                                    .postalCode = x.DeliveryAddress.AreaCode
                                            }), .startShippingBranch = x.Branch.MyDataCode, .completeShippingBranch = IIf(Object.Equals(x.DeliveryAddress.OID, Guid.Empty), 0, x.DeliveryAddress.Branch)
                                }
                    End If

                    ' A non-retail document whose parent has a TaxMark is linked to that parent
                    ' through correlatedInvoices, sent as the mark's string form.
                    If Not RetailDocuments.Contains(x.TYPE.MyDataCode) Then
                        If Not Object.Equals(x.Parent, Nothing) Then
                            If Not Object.Equals(Nothing, x.Parent.TaxMark) Then
                                .correlatedInvoices = x.Parent.TaxMark.ToString
                            End If
                        End If
                    End If

                End With
                ' Each payment becomes one payment line. Its method code is the enum name without
                ' the "paymentMethod_" prefix, so paymentMethod_3 is sent as "3". Delivery notes
                ' carry no payments and leave paymentMethods unset.
                If Not DeliveryNotes.Contains(x.TYPE.MyDataCode) Then
                    Dim pList As New List(Of Schema.Invoice.paymentMethodDetails)
                    For Each p In x.iPayments
                        pList.Add(New Schema.Invoice.paymentMethodDetails With {
                                            .type = p.Method.MyDataCode.ToString.Replace("paymentMethod_", ""),
                                            .amount = p.Value
                                            })
                    Next
                    .paymentMethods = pList
                End If

                ' Rows collect here from whichever layout GroupCodes selects and become the
                ' document's details.
                Dim invRows As List(Of InvoiceRowType) = New List(Of InvoiceRowType)

                ' GroupCodes chooses between two row layouts: one row per outgoing (or per carpet
                ' detail), or rows merged by classification, tax scale and exemption across the
                ' whole delivery.
                Dim isGrouped As Boolean = GroupCodes(x)

                If Not isGrouped Then
                    ' An outgoing counts only if at least one of its carpet details has Value +
                    ' ValueSK above zero. An outgoing whose details all sum to zero or less
                    ' produces no row.
                    Dim Outgoings = From y In x.Outgoings Where y.Carpet.CarpetDetails.Sum(Function(t) (If(t.Value + t.ValueSK > 0, 1, 0))) <> 0
                    For Each y As Data.PersistentObjects.Model.Outgoing In Outgoings
                        Dim OutgoingIncluded As Boolean = False
                        ' An outgoing fits in one row when it has a single detail or when all its
                        ' details share one TaxScale. Mixed scales need one row per detail so each
                        ' row gets its own VAT category. For example, two details at the same
                        ' scale give one row, while details at two different scales give two rows.
                        If y.Carpet.CarpetDetails.Count <> 1 Then
                            OutgoingIncluded = y.Carpet.CarpetDetails.Select(Function(t) t.Service.TaxScale).Distinct.Count = 1
                        Else
                            OutgoingIncluded = True
                        End If
                        If OutgoingIncluded Then
                            Dim nr As InvoiceRowType = New InvoiceRowType
                            ' The single-row case takes the tax scale and both classification
                            ' values from the first detail; the scale is the same for every detail
                            ' whenever this branch runs.
                            Dim tscale = y.Carpet.CarpetDetails.Select(Function(t) t.Service.TaxScale).FirstOrDefault
                            Dim incClassification = y.Carpet.CarpetDetails.Select(Function(t) t.Service.incomeClassification).FirstOrDefault
                            Dim incomeClassificationCode = y.Carpet.CarpetDetails.Select(Function(t) t.Service.incomeClassificationCode).FirstOrDefault
                            With nr
                                .lineNumber = invRows.Count + 1
                                If Not DeliveryNotes.Contains(x.TYPE.MyDataCode) Then

                                    ' The outgoing's net is reduced by the document's DiscountRate
                                    ' percent and rounded to cents. For example, a net of 50.00 at
                                    ' rate 10 gives 45.00. Decimal Math.Round rounds halves to
                                    ' even, so 0.125 becomes 0.12. VAT is then computed from this
                                    ' rounded net, with exemption 0 passed to GetVatCategory.
                                    .netValue = Math.Round(y.NetValue * ((100 - x.DiscountRate) / 100), 2)
                                    .vatCategory = GetVatCategory(x.ACCEPTER.TaxStatus, tscale, 0)
                                    .vatAmount = Math.Round(.netValue * GetVatPercent(.vatCategory, .vatExemptionCategory), 2)
                                    ' Retail rows classify with the service's
                                    ' incomeClassificationCode1 and wholesale rows with
                                    ' incomeClassificationCode. In both cases the classification
                                    ' amount equals the discounted row net.
                                    If Not IsWholesale(x.TYPE.MyDataCode) Then
                                        .incomeClassification = New IncomeClassificationType With {
                                        .id = 1,
                                        .classificationType = y.Carpet.CarpetDetails.First.Service.incomeClassificationCode1.ToString,
                                        .classificationCategory = incClassification.ToString,
                                        .amount = nr.netValue
                                    }
                                    Else
                                        If IsWholesale(x.TYPE.MyDataCode) Then
                                            .incomeClassification = New IncomeClassificationType With {
                                        .id = 1,
                                        .classificationType = y.Carpet.CarpetDetails.First.Service.incomeClassificationCode.ToString,
                                        .classificationCategory = incClassification.ToString,
                                        .amount = nr.netValue
                                    }
                                        End If
                                    End If
                                Else
                                    ' Delivery-note rows carry no value: net and VAT are 0 under
                                    ' VAT category 8, and the classification is
                                    ' E1_829_Loipes_paroxes_ with no type and amount 0. Retail and
                                    ' wholesale branches build the same object.
                                    If DeliveryNotes.Contains(x.TYPE.MyDataCode) Then
                                        .netValue = 0
                                        .vatCategory = 8
                                        .vatAmount = 0
                                        If Not IsWholesale(x.TYPE.MyDataCode) Then
                                            .incomeClassification = New IncomeClassificationType() With {
                                                .id = 1,
                                                .classificationType = Nothing,
                                                    .classificationCategory = incomeClassification.E1_829_Loipes_paroxes_.ToString,
                                                    .amount = 0
                                                }
                                    Else
                                            If IsWholesale(x.TYPE.MyDataCode) Then
                                                .incomeClassification = New IncomeClassificationType() With {
                                                        .id = 1,
                                                        .classificationType = Nothing,
                                                    .classificationCategory = incomeClassification.E1_829_Loipes_paroxes_.ToString,
                                                    .amount = 0
                                                }
                                            End If
                                        End If

                                        ' Only delivery-note rows name the goods: the carpet's OID
                                        ' as item code, its category description as text, and one
                                        ' unit of mu_1.
                                        .itemCode = CType(y.Carpet, Data.BaseObjects.Model.IntBase).OID
                                        .itemDescr = CType(y.Carpet.Categorie, Data.PersistentObjects.Model.Auxiliary).DESCRIPTION
                                        .measurementUnit = Core.General.MyData.measurementUnit.mu_1
                                        .quantity = 1
                                    End If
                                End If
                            End With
                            invRows.Add(nr)
                        Else
                            ' With mixed tax scales, each carpet detail becomes its own row, using
                            ' the detail's stored NetValue and a VAT category taken from the
                            ' detail's own service tax scale.
                            For Each dt In y.Carpet.CarpetDetails
                                Dim nr As InvoiceRowType = New InvoiceRowType
                                With nr
                                    ' lineNumber follows invRows.Count, so numbering stays
                                    ' continuous across outgoings even when one outgoing adds
                                    ' several rows.
                                    .lineNumber = invRows.Count + 1
                                    If Not DeliveryNotes.Contains(x.TYPE.MyDataCode) Then
                                        .netValue = dt.NetValue
                                        .vatCategory = GetVatCategory(x.ACCEPTER.TaxStatus, dt.Service.TaxScale, 0)
                                        .vatAmount = Math.Round(.netValue * GetVatPercent(.vatCategory, .vatExemptionCategory), 2)
                                    Else
                                        If DeliveryNotes.Contains(x.TYPE.MyDataCode) Then
                                            .netValue = 0
                                            .vatCategory = 8
                                            .vatAmount = 0
                                        End If
                                    End If

                                    ' As in the single-row case, retail rows use
                                    ' incomeClassificationCode1 and wholesale rows use
                                    ' incomeClassificationCode, both from the detail's service.
                                    If Not IsWholesale(x.TYPE.MyDataCode) Then
                                        .incomeClassification = New IncomeClassificationType() With {
                                        .id = 1,
                                        .classificationType = dt.Service.incomeClassificationCode1.ToString,
                                        .classificationCategory = dt.Service.incomeClassification.ToString,
                                        .amount = y.NetValue
                                    }
                                Else
                                    If IsWholesale(x.TYPE.MyDataCode) Then
                                        .incomeClassification = New IncomeClassificationType() With {
                                        .id = 1,
                                        .classificationType = dt.Service.incomeClassificationCode.ToString,
                                        .classificationCategory = dt.Service.incomeClassification.ToString,
                                        .amount = y.NetValue
                                    }
                                    End If
                                End If
                            End With
                                invRows.Add(nr)
                            Next

                        End If
                    Next
                Else
                    If isGrouped Then
                        ' Every carpet detail of every outgoing is flattened into one record. Each
                        ' record carries the service's tax scale and classifications, the
                        ' outgoing's VatExemption, and the detail's net, so details from different
                        ' outgoings can merge into one row.
                        Dim Agregation = x.Outgoings.SelectMany(Function(xx) xx.Carpet.CarpetDetails.Select(Function(y) New With {y.Service.TaxScale,
                                                                                                                                  y.Service.incomeClassification,
                                                                                                                                  y.Service.incomeClassificationCode,
                                                                                                                                  y.Service.incomeClassificationCode1,
                                                                                                                                  .vatExemptionCategory = xx.VatExemption,
                                                                                                                                  .NetAmount = y.NetValue})).ToList
                        ' Key makes the anonymous keys compare by value, so details with equal
                        ' category, code, scale and exemption fall into one group; without Key,
                        ' each detail would form its own group. Code is the wholesale or the
                        ' retail code, depending on the document type. Net sums each detail after
                        ' discount and rounding, so rounding happens per detail. For example,
                        ' 19.99 and 5.01 at rate 10 give 17.99 + 4.51 = 22.50.
                        Dim GroupLines = Agregation.GroupBy(Function(g) New With {Key .Category = g.incomeClassification,
                                                                                  Key .Code = IIf(IsWholesale(x.TYPE.MyDataCode), g.incomeClassificationCode, g.incomeClassificationCode1),
                                                                                  Key .Scale = g.TaxScale,
                                                                                  Key .Exemption = g.vatExemptionCategory}).Select(Function(y) New With {y.Key.Category, y.Key.Code, y.Key.Scale, y.Key.Exemption,
                                                                                                                                                          .Items = y.Count,
                                                                                                                                                          .Net = y.Sum(Function(s) Math.Round(s.NetAmount * ((100 - x.DiscountRate) / 100), 2))}).ToList
                        For Each gl In GroupLines
                            Dim codes = x.Outgoings.SelectMany(Function(xx) xx.Carpet.CarpetDetails.Select(Function(y) y.Service.incomeClassification).Distinct).Distinct.ToList

                            Dim nr As InvoiceRowType = New InvoiceRowType
                            With nr
                                ' Grouped lines are numbered by their position in GroupLines,
                                ' starting at 1.
                                .lineNumber = GroupLines.IndexOf(gl) + 1
                                If Not DeliveryNotes.Contains(x.TYPE.MyDataCode) Then

                                    .netValue = gl.Net
                                    ' Grouped rows pass the group's exemption to both
                                    ' GetVatCategory and GetVatPercent; the ungrouped rows above
                                    ' pass 0 to GetVatCategory.
                                    .vatCategory = GetVatCategory(x.ACCEPTER.TaxStatus, gl.Scale, gl.Exemption)
                                    .vatAmount = Math.Round(.netValue * GetVatPercent(.vatCategory, gl.Exemption), 2)
                                    .incomeClassification = New IncomeClassificationType With {
                                    .id = 1,
                                    .classificationType = gl.Code.ToString,
                                    .classificationCategory = gl.Category.ToString,
                                    .amount = gl.Net
                                    }
                                Else
                                    ' For delivery notes, grouped rows keep their real
                                    ' classification code and category but carry zero net, VAT and
                                    ' amount under category 8.
                                    If DeliveryNotes.Contains(x.TYPE.MyDataCode) Then
                                        .netValue = 0
                                        .vatCategory = 8
                                        .vatAmount = 0
                                        .incomeClassification = New IncomeClassificationType With {
                                    .id = 1,
                                    .classificationType = gl.Code.ToString,
                                    .classificationCategory = gl.Category.ToString,
                                            .amount = 0
                                        }
                                    End If

                                End If

                            End With
                            invRows.Add(nr)
                        Next

                    End If
                End If

                ' The rows are attached before the summary is built, so the sums below read from
                ' .invoiceDetails.
                .invoiceDetails = invRows

                Dim inv As InvoiceSummaryType = New InvoiceSummaryType

                ' These row sums are compared with the document's stored totals; a row's gross is
                ' its net plus its VAT.
                Dim netAmount As Decimal = .invoiceDetails.Sum(Function(z) z.netValue)
                Dim grossAmount As Decimal = .invoiceDetails.Sum(Function(z) z.netValue + z.vatAmount)
                Dim vatAmmount As Decimal = .invoiceDetails.Select(Function(i) i.vatAmount).Sum

                ' Summary totals come from the document's stored NetAmount, Tax and PayableAmount,
                ' not from the rows. Delivery notes report zeros.
                If Not DeliveryNotes.Contains(x.TYPE.MyDataCode) Then
                    With inv
                        .totalNetValue = x.NetAmount
                        .totalVatAmount = x.Tax
                        .totalGrossValue = x.PayableAmount
                        .incomeClassification = New List(Of IncomeClassificationType)
                    End With
                Else
                    If DeliveryNotes.Contains(x.TYPE.MyDataCode) Then
                        With inv
                            .totalNetValue = 0
                            .totalVatAmount = 0
                            .totalGrossValue = 0
                            .incomeClassification = New List(Of IncomeClassificationType)
                        End With
                    End If

                End If

                If Not DeliveryNotes.Contains(x.TYPE.MyDataCode) Then
                    ' When per-row rounding leaves the row sums off the stored totals, the whole
                    ' difference goes to the first row with the largest net. For example, a stored
                    ' net of 100.00 against three rows of 33.33 (99.99 in all) adds 0.01 to the
                    ' first row, which becomes 33.34, and that row's classification amount follows
                    ' it. VAT is shifted the same way. At least one row must exist here, because
                    ' Max throws on an empty list.
                    If inv.totalNetValue - netAmount <> 0 Or inv.totalGrossValue - grossAmount <> 0 Or inv.totalVatAmount - vatAmmount <> 0 Then
                        Dim mx As Decimal = .invoiceDetails.Select(Function(y) y.netValue).Max
                        Dim intv As InvoiceRowType = .invoiceDetails.First(Function(y) y.netValue = mx)
                        intv.netValue += inv.totalNetValue - netAmount
                        intv.vatAmount += inv.totalVatAmount - vatAmmount
                        intv.incomeClassification.amount = intv.netValue
                    End If
                End If

                ' The summary's classifications group rows by type and category and add up their
                ' classification amounts.
                Dim ClassificationList = (From o In invRows
                                          Group By g = New With {Key .Type = o.incomeClassification.classificationType, Key .Category = o.incomeClassification.classificationCategory} Into Group
                                          Select [Type] = g.Type, Category = g.Category, Sum = Group.Sum(Function(z) z.incomeClassification.amount)).ToList
                For Each s In ClassificationList
                    ' Summary ids run 1, 2, … in first-seen order. For delivery notes each amount
                    ' is forced to 0, even though the list still names every classification.
                    inv.incomeClassification.Add(New IncomeClassificationType() With {.id = ClassificationList.IndexOf(s) + 1,
                                        .classificationType = s.Type,
                                        .classificationCategory = s.Category,
                                        .amount = If(Not DeliveryNotes.Contains(x.TYPE.MyDataCode), s.Sum, 0)
                                        }
                                         )
                Next
                .invoiceSummary = inv
            End With
        Catch ex As Exception
            Throw ex
        End Try

        Return result
    End Function
    ''' <summary>
    ''' Maps a country to the two-letter code used for the sale counterpart. Any country not listed
    ''' becomes two spaces.
    ''' </summary>
    Private Function CountryCode(Country As Countries) As String
        Select Case Country
            Case Countries.Greece
                Return "GR"
            Case Countries.Cyprus
                Return "CY"
            Case Countries.Germany
                Return "DE"
            Case Else
                Return "  "
        End Select
    End Function
    ''' <summary>
    ''' Builds the myDATA document for a sale, whose rows come from its SaleItems. Each line's net
    ''' is scaled by the sale's NetAmount over GrossAmount, and only the VAT total is reconciled
    ''' with the stored figures. Unlike the delivery overload, addresses depend on the Country
    ''' recorded for the company's and the accepter's city, and the shipping header is also sent for
    ''' E3_210_Engrisi_Apodiksis_.
    ''' </summary>
    Private Function NewDocument(x As Data.PersistentObjects.Model.Sale) As Schema.Invoice.AadeBookInvoiceType
        Dim result As Schema.Invoice.AadeBookInvoiceType = New Schema.Invoice.AadeBookInvoiceType
        Try
            With result
                .issuer = New Schema.Invoice.PartyType(x.TYPE.isDeliveryNote)
                With .issuer
                    .vatNumber = GetIssuerVat(x)
                    .country = "GR"
                    .branch = x.Branch.MyDataCode
                End With
                If IsWholesale(x.TYPE.MyDataCode) Then
                    With .issuer
                        ' Wholesale issuers get an address and name only when the company's city
                        ' has a non-zero Country; retail issuers always get both.
                        If x.Branch.Company.City.Country <> 0 Then
                            .address = New Schema.Invoice.AddressType With {
                            .street = x.Branch.Company.Address,
                            .number = "0",
                            .city = x.Branch.Company.City.DESCRIPTION,
                            .postalCode = x.Branch.Company.AreaCode
                        }
                            .name = x.Branch.Company.DESCRIPTION
                        End If
                    End With
                Else
                    With .issuer
                        .address = New Schema.Invoice.AddressType With {
                            .street = x.Branch.Company.Address,
                            .number = "0",
                            .city = x.Branch.Company.City.DESCRIPTION,
                            .postalCode = x.Branch.Company.AreaCode
                            }
                        .name = x.Branch.Company.DESCRIPTION
                    End With

                End If
                If IsWholesale(x.TYPE.MyDataCode) Then
                    .counterpart = New Schema.Invoice.PartyType(x.TYPE.isDeliveryNote)
                    With .counterpart
                        .vatNumber = GetCounterPartVat(x)
                        ' The counterpart's country comes from the accepter's city, which must be
                        ' a City, since DirectCast throws InvalidCastException otherwise. A name
                        ' is sent only when that Country is non-zero.
                        .country = CountryCode(DirectCast(x.ACCEPTER.Region.City, Data.PersistentObjects.Model.City).Country)
                        .branch = 0
                        If DirectCast(x.ACCEPTER.Region.City, Data.PersistentObjects.Model.City).Country <> 0 Then
                            .name = CounterPartName(x)
                        End If
                        .address = New Schema.Invoice.AddressType With {
                            .street = x.ACCEPTER.Address,
                            .number = "0",
                            .city = x.ACCEPTER.Region.City.DESCRIPTION,
                            .postalCode = x.ACCEPTER.AreaCode
                        }
                    End With
                Else
                    ' Retail delivery notes get the same placeholder-filled counterpart as in the
                    ' delivery overload.
                    If isDeliveryNote(x.TYPE.MyDataCode, False) Then
                        .counterpart = New Schema.Invoice.PartyType(x.TYPE.isDeliveryNote)
                        With .counterpart
                            .name = IIf(String.IsNullOrEmpty(x.ACCEPTER.Firm), "Πελάτης Λιανικής", x.ACCEPTER.Firm)
                            .vatNumber = IIf(String.IsNullOrEmpty(x.ACCEPTER.Vat), "000000000", x.ACCEPTER.Vat)
                            .country = "GR"
                            .branch = 0
                            .address = New Schema.Invoice.AddressType With {
                            .street = IIf(String.IsNullOrEmpty(x.ACCEPTER.Address), "-", x.ACCEPTER.Address),
                            .number = "0",
                            .postalCode = IIf(String.IsNullOrEmpty(x.ACCEPTER.AreaCode), "00000", x.ACCEPTER.AreaCode),
                            .city = IIf(String.IsNullOrEmpty(x.ACCEPTER.Region.City.DESCRIPTION), "-", x.ACCEPTER.Region.City.DESCRIPTION)
                            }
                        End With
                    End If
                End If

                .invoiceHeader = New Schema.Invoice.InvoiceHeaderType
                With .invoiceHeader
                    .series = x.SERIE.CODE
                    .aa = x.NUMBER
                    ' The type code is derived as in the delivery overload: "inv_" is dropped and
                    ' underscores become dots.
                    .invoiceType = x.TYPE.MyDataCode.ToString.Replace("inv_", "").Replace("_", ".")
                    .issueDate = x.PUBLISHED.ToString("yyyy-MM-dd")
                    ' vehicleNumber is set for every sale type: the truck's plate, or Nothing when
                    ' there is no truck.
                    .vehicleNumber = If(Not Object.Equals(x.Truck, Nothing), x.Truck.Plate, Nothing)
                    ' Sales that are not delivery notes are declared in euro at rate 1 and also
                    ' send the type's isDeliveryNote flag.
                    If Not isDeliveryNote(x.TYPE.MyDataCode, False) Then
                        .currency = "EUR"
                        .exchangeRate = 1
                        .isDeliveryNote = x.TYPE.isDeliveryNote
                    End If
                    ' The shipping header is built for delivery-note types and for
                    ' E3_210_Engrisi_Apodiksis_, and ShipmentStartTime must then hold a value.
                    ' Goods load at the branch's own address, not the company's, and both shipping
                    ' branches are 0. As before, IIf builds both delivery addresses before picking
                    ' one, so DeliveryAddress and its city must be reachable either way.
                    If x.TYPE.isDeliveryNote OrElse x.TYPE.MyDataCode = invoiceType.E3_210_Engrisi_Apodiksis_ Then
                        .movePurpose = CType(x.ShippingPurpose.MyDataCode, Integer)
                        .dispatchDate = x.ShipmentStartTime.Value.ToString("yyyy-MM-dd")
                        .dispatchTime = x.ShipmentStartTime.Value.ToString("HH:mm:ss")
                        .otherDeliveryNoteHeader = New Schema.Invoice.OtherDeliveryNoteHeaderType With {
                                        .loadingAddress = New Schema.Invoice.AddressType With {
                                            .street = x.Branch.Address,
                                            .number = "0",
                                            .city = x.Branch.City.DESCRIPTION,
                                            .postalCode = x.Branch.AreaCode
                                        }, .deliveryAddress = CType(
                                         IIf(Object.Equals(x.DeliveryAddress.OID, Guid.Empty),
                                            New Schema.Invoice.AddressType With {
                                                .street = x.ACCEPTER.Address,
                                                .number = "0",
                                                .city = x.ACCEPTER.Region.City.DESCRIPTION,
                                                .postalCode = x.ACCEPTER.AreaCode
                                            },
                                                New Schema.Invoice.AddressType With {
                                                .street = x.DeliveryAddress.Name,
                                                .number = "0",
                                                .city = x.DeliveryAddress.Region.City.DESCRIPTION,
                                                .postalCode = x.DeliveryAddress.AreaCode
                                        }), Schema.Invoice.AddressType
                                        ), .startShippingBranch = 0, .completeShippingBranch = 0}
                    End If
                    If Not RetailDocuments.Contains(x.TYPE.MyDataCode) Then
                        If Not Object.Equals(x.Parent, Nothing) Then
                            If Not Object.Equals(Nothing, x.Parent.TaxMark) Then
                                .correlatedInvoices = x.Parent.TaxMark.ToString
                            End If
                        End If
                    End If

                End With
                ' The list is assigned for every sale, so a delivery note sends an empty payment
                ' list instead of leaving the field unset.
                Dim pList As New List(Of Schema.Invoice.paymentMethodDetails)
                If Not isDeliveryNote(x.TYPE.MyDataCode, False) Then
                    For Each p In x.iPayments
                        pList.Add(New Schema.Invoice.paymentMethodDetails With {
                                            .type = p.Method.MyDataCode.ToString.Replace("paymentMethod_", ""),
                                            .amount = p.Value
                                            })
                    Next
                Else
                    If isDeliveryNote(x.TYPE.MyDataCode, False) Then

                    End If
                End If

                .paymentMethods = pList

                Dim invRows As List(Of InvoiceRowType) = New List(Of InvoiceRowType)

                ' Rows are built only when the runtime type's full name is exactly Sale's. The
                ' Delivery case adds nothing, and any other name would leave the row list empty.
                Select Case x.GetType.FullName
                    Case GetType(Data.PersistentObjects.Model.Delivery).FullName
                    Case GetType(Data.PersistentObjects.Model.Sale).FullName
                        ' iscale is the share of GrossAmount that NetAmount lacks; for example,
                        ' gross 200.00 and net 180.00 give 0.1. A gross of zero or less keeps
                        ' iscale at 0, which avoids dividing by zero and leaves item values
                        ' unscaled.
                        Dim iscale As Decimal = 0
                        If x.GrossAmount > 0 Then
                            iscale = 1 - (x.NetAmount / x.GrossAmount)
                        End If
                        With x
                            Dim isGrouped As Boolean = GroupCodes(x)

                            If Not isGrouped Then
                                For Each y In .SaleItems
                                    Dim nr As InvoiceRowType = New InvoiceRowType
                                    With nr
                                        ' lineNumber is the item's position in SaleItems, so
                                        ' numbering follows the sale's own item order.
                                        .lineNumber = x.SaleItems.IndexOf(y) + 1
                                        ' Item code, description, quantity and unit are sent only
                                        ' for delivery-note types and E3_210_Engrisi_Apodiksis_;
                                        ' other sales send values only.
                                        If x.TYPE.isDeliveryNote OrElse x.TYPE.MyDataCode = invoiceType.E3_210_Engrisi_Apodiksis_ Then
                                            .itemCode = y.Item.CODE
                                            .itemDescr = y.Item.DESCRIPTION
                                            .quantity = y.Quantity
                                            .measurementUnit = GetUnit(y.Unit)
                                        End If
                                        ' Each line loses its share, rounded to cents: 50.00 with
                                        ' iscale 0.1 gives 50.00 − 5.00 = 45.00. NetValueDummy
                                        ' holds the same figure for the classification amount.
                                        .netValue = y.NetValue - Math.Round(y.NetValue * iscale, 2)

                                        Dim NetValueDummy As Decimal = y.NetValue - Math.Round(y.NetValue * iscale, 2)
                                        ' Delivery-note sales are fixed at VAT category 8. Other
                                        ' sales derive the category from the accepter's tax
                                        ' status, the item's tax scale and the line's exemption.
                                        If Not isDeliveryNote(y.Sale.TYPE.MyDataCode, False) Then
                                            .vatCategory = GetVatCategory(x.ACCEPTER.TaxStatus, y.Item.TaxScale, y.vatExemptionCategory)
                                        Else
                                            If isDeliveryNote(y.Sale.TYPE.MyDataCode, False) Then
                                                .vatCategory = 8
                                            End If
                                        End If
                                        ' An exemption is written only when it differs from ve_0,
                                        ' so a line without one leaves the field at its default,
                                        ' which GetVatPercent then receives.
                                        If y.vatExemptionCategory <> vatExemptionCategory.ve_0 Then
                                            .vatExemptionCategory = y.vatExemptionCategory
                                        End If

                                        .vatAmount = Math.Round(.netValue * GetVatPercent(.vatCategory, .vatExemptionCategory), 2)
                                        If Not isDeliveryNote(y.Sale.TYPE.MyDataCode, False) Then
                                            ' Retail lines classify with the item's
                                            ' incomeClassificationCode1 and wholesale lines with
                                            ' incomeClassificationCode; the amount is the scaled
                                            ' line net.
                                            If Not IsWholesale(x.TYPE.MyDataCode) Then
                                                .incomeClassification = New IncomeClassificationType With {
                                                    .id = 1,
                                                    .classificationType = y.Item.incomeClassificationCode1.ToString,
                                                    .classificationCategory = y.Item.incomeClassification.ToString,
                                                    .amount = NetValueDummy
                                                }
                                            Else
                                                If IsWholesale(x.TYPE.MyDataCode) Then
                                                    .incomeClassification = New IncomeClassificationType With {
                                                    .id = 1,
                                                    .classificationType = y.Item.incomeClassificationCode.ToString,
                                                    .classificationCategory = y.Item.incomeClassification.ToString,
                                                    .amount = NetValueDummy
                                                }
                                                End If
                                            End If
                                        Else
                                            ' Delivery-note lines are classified as
                                            ' E1_829_Loipes_paroxes_ with no type, and their
                                            ' amount is the line's scaled net.
                                            .incomeClassification = New IncomeClassificationType With {
                                                .id = 1,
                                                .classificationCategory = incomeClassification.E1_829_Loipes_paroxes_.ToString,
                                                .amount = nr.netValue
                                                }
                                        End If
                                    End With
                                    invRows.Add(nr)
                                Next
                            Else
                                If isGrouped Then
                                    ' Grouped lines merge items with equal category, code, tax
                                    ' scale and exemption, and Key makes the anonymous key compare
                                    ' by value. Net is summed raw and scaled once per group, so
                                    ' rounding happens per group. For example, items of 10.00 and
                                    ' 20.00 with iscale 0.1 give 30.00 − 3.00 = 27.00.
                                    Dim groups = x.SaleItems.GroupBy(Function(g) New With {Key .Category = g.Item.incomeClassification,
                                                                                           Key .Code = IIf(IsWholesale(x.TYPE.MyDataCode), g.Item.incomeClassificationCode, g.Item.incomeClassificationCode1),
                                                                                           Key .Scale = g.Item.TaxScale,
                                                                                           Key .Excemption = g.vatExemptionCategory}).Select(Function(y) New With {y.Key.Category, y.Key.Code, y.Key.Scale, y.Key.Excemption,
                                                                                                                                                                  .Items = y.Count,
                                                                                                                                                                  .Net = y.Sum(Function(s) s.NetValue)}).ToList
                                    For Each gr In groups
                                        Dim nr As InvoiceRowType = New InvoiceRowType
                                        With nr
                                            ' Grouped lines are numbered by their position in the
                                            ' groups list, starting at 1.
                                            .lineNumber = groups.IndexOf(gr) + 1
                                            .netValue = gr.Net - Math.Round(gr.Net * iscale, 2)
                                            ' The group's exemption feeds both the VAT category
                                            ' and, when it is not ve_0, the row's
                                            ' vatExemptionCategory used for the VAT percent.
                                            .vatCategory = GetVatCategory(x.ACCEPTER.TaxStatus, gr.Scale, gr.Excemption)
                                            If gr.Excemption <> vatExemptionCategory.ve_0 Then
                                                .vatExemptionCategory = gr.Excemption
                                            End If

                                            .vatAmount = Math.Round(.netValue * GetVatPercent(.vatCategory, .vatExemptionCategory), 2)
                                            ' Both party branches give the group's code and
                                            ' category, with the scaled group net as the amount.
                                            If Not IsWholesale(x.TYPE.MyDataCode) Then
                                                .incomeClassification = New IncomeClassificationType With {
                                                        .id = 1,
                                                        .classificationType = gr.Code.ToString,
                                                        .classificationCategory = gr.Category.ToString,
                                                        .amount = nr.netValue
                                                    }
                                            Else
                                                If IsWholesale(x.TYPE.MyDataCode) Then
                                                    .incomeClassification = New IncomeClassificationType With {
                                                        .id = 1,
                                                        .classificationType = gr.Code.ToString,
                                                        .classificationCategory = gr.Category.ToString,
                                                        .amount = nr.netValue
                                                    }
                                                End If
                                            End If

                                        End With
                                        invRows.Add(nr)

                                    Next
                                End If
                            End If

                        End With
                End Select
                ' The rows are attached before the summary so the VAT check below reads from
                ' .invoiceDetails.
                .invoiceDetails = invRows

                Dim inv As InvoiceSummaryType = New InvoiceSummaryType


                With inv
                    ' Totals are always the sale's stored NetAmount, Tax and PayableAmount, for
                    ' delivery-note types as well.
                    .totalNetValue = x.NetAmount
                    .totalVatAmount = x.Tax
                    .totalGrossValue = x.PayableAmount
                    .incomeClassification = New List(Of IncomeClassificationType)
                End With

                Dim sum2 As Decimal = .invoiceDetails.Sum(Function(i) i.vatAmount)

                ' Only VAT is reconciled. Any gap between the stored Tax and the sum of row VAT is
                ' added to the first row with the largest net. For example, Tax of 24.00 against
                ' row VAT summing to 23.99 adds 0.01 to that row. Row nets and classification
                ' amounts are left unchanged.
                If inv.totalVatAmount - sum2 <> 0 Then
                    Dim mx As Decimal = .invoiceDetails.Select(Function(y) y.netValue).Max
                    Dim intv As InvoiceRowType = .invoiceDetails.First(Function(y) y.netValue = mx)
                    intv.vatAmount += inv.totalVatAmount - sum2

                End If

                ' Summary classifications group rows by category and type and total each group's
                ' row net, not its classification amount. Ids run from 1 in first-seen order.
                Dim ClassificationList = invRows.GroupBy(Function(g) New With {Key .Category = g.incomeClassification.classificationCategory,
                                                                               Key .Code = g.incomeClassification.classificationType}).Select(Function(y) New With {y.Key.Category, y.Key.Code,
                                                                                                                                                                  .Sum = y.Sum(Function(s) s.netValue)}).ToList
                For Each s In ClassificationList
                    inv.incomeClassification.Add(New IncomeClassificationType() With {.id = ClassificationList.IndexOf(s) + 1,
                                                 .classificationType = s.Code,
                                                 .classificationCategory = s.Category,
                                                 .amount = s.Sum
                                                 }
                                                 )
                Next

                .invoiceSummary = inv
            End With
        Catch ex As Exception
            Throw ex
        End Try

        Return result
    End Function
    ''' <summary>
    ''' Builds the myDATA document for a receipt, with one zero-valued row per Incoming. The issuer
    ''' and the wholesale counterpart are always created with PartyType(True) and carry full address
    ''' and name. No currency is set, every payment is copied, and the summary is all zeros.
    ''' </summary>
    Private Function NewDocument(x As Data.PersistentObjects.Model.Receipt) As Schema.Invoice.AadeBookInvoiceType
        Dim result As Schema.Invoice.AadeBookInvoiceType = New Schema.Invoice.AadeBookInvoiceType
        Try
            With result
                .issuer = New Schema.Invoice.PartyType(True)
                With .issuer
                    .vatNumber = GetIssuerVat(x)
                    .country = "GR"
                    .branch = x.Branch.MyDataCode
                    .address = New Schema.Invoice.AddressType With {
                            .street = x.Branch.Company.Address,
                            .number = "0",
                            .city = x.Branch.Company.City.DESCRIPTION,
                            .postalCode = x.Branch.Company.AreaCode
                        }
                    .name = x.Branch.Company.DESCRIPTION
                End With

                ' A wholesale counterpart always gets a name here, with no type or country
                ' condition as in the other overloads.
                If IsWholesale(x.TYPE.MyDataCode) Then
                    .counterpart = New Schema.Invoice.PartyType(True)
                    With .counterpart
                        .vatNumber = GetCounterPartVat(x)
                        .country = "GR"
                        .branch = 0
                        .name = CounterPartName(x)
                        .address = New Schema.Invoice.AddressType With {
                            .street = x.ACCEPTER.Address,
                            .number = "0",
                            .city = x.ACCEPTER.Region.City.DESCRIPTION,
                            .postalCode = x.ACCEPTER.AreaCode
                        }
                    End With
                Else
                    ' Retail delivery notes get the same placeholder-filled counterpart as the
                    ' other overloads.
                    If isDeliveryNote(x.TYPE.MyDataCode, False) Then
                        .counterpart = New Schema.Invoice.PartyType(x.TYPE.isDeliveryNote)
                        With .counterpart
                            .name = IIf(String.IsNullOrEmpty(x.ACCEPTER.Firm), "Πελάτης Λιανικής", x.ACCEPTER.Firm)
                            .vatNumber = IIf(String.IsNullOrEmpty(x.ACCEPTER.Vat), "000000000", x.ACCEPTER.Vat)
                            .country = "GR"
                            .branch = 0
                            .address = New Schema.Invoice.AddressType With {
                            .street = IIf(String.IsNullOrEmpty(x.ACCEPTER.Address), "-", x.ACCEPTER.Address),
                            .number = "0",
                            .postalCode = IIf(String.IsNullOrEmpty(x.ACCEPTER.AreaCode), "00000", x.ACCEPTER.AreaCode),
                            .city = IIf(String.IsNullOrEmpty(x.ACCEPTER.Region.City.DESCRIPTION), "-", x.ACCEPTER.Region.City.DESCRIPTION)
                            }
                        End With
                    End If
                End If

                .invoiceHeader = New Schema.Invoice.InvoiceHeaderType
                With .invoiceHeader
                    .series = x.SERIE.CODE
                    .aa = x.NUMBER
                    .invoiceType = x.TYPE.MyDataCode.ToString.Replace("inv_", "").Replace("_", ".")
                    .issueDate = x.PUBLISHED.ToString("yyyy-MM-dd")
                    ' Unlike the other overloads, dispatch date and time are written only when
                    ' ShipmentStartTime is set, so a receipt without it still builds. The delivery
                    ' address is always the accepter's.
                    If isDeliveryNote(x.TYPE.MyDataCode, False) Then
                        .movePurpose = CType(x.ShippingPurpose.MyDataCode, Integer)
                        .vehicleNumber = If(Not Object.Equals(x.Truck, Nothing), x.Truck.Plate, Nothing)
                        If Not Object.Equals(x.ShipmentStartTime, Nothing) Then
                            .dispatchDate = x.ShipmentStartTime.Value.ToString("yyyy-MM-dd")
                            .dispatchTime = x.ShipmentStartTime.Value.ToString("HH:mm:ss")
                        End If

                        .otherDeliveryNoteHeader = New Schema.Invoice.OtherDeliveryNoteHeaderType With {
                                        .loadingAddress = New Schema.Invoice.AddressType With {
                                            .street = x.Branch.Company.Address,
                                            .number = "0",
                                            .city = x.Branch.Company.City.DESCRIPTION,
                                            .postalCode = x.Branch.Company.AreaCode
                                        }, .deliveryAddress = New Schema.Invoice.AddressType With {
                                                .street = x.ACCEPTER.Address,
                                                .number = "0",
                                                .city = x.ACCEPTER.Region.City.DESCRIPTION,
                                                .postalCode = x.ACCEPTER.AreaCode
                                        }, .startShippingBranch = 0, .completeShippingBranch = 0}
                    End If
                    If Not RetailDocuments.Contains(x.TYPE.MyDataCode) Then
                        If Not Object.Equals(x.Parent, Nothing) Then
                            If Not Object.Equals(Nothing, x.Parent.TaxMark) Then
                                .correlatedInvoices = x.Parent.TaxMark.ToString
                            End If
                        End If
                    End If

                End With
                ' Every payment is copied, whatever the type, including delivery notes.
                Dim pList As New List(Of Schema.Invoice.paymentMethodDetails)
                For Each p In x.iPayments
                    pList.Add(New Schema.Invoice.paymentMethodDetails With {
                                            .type = p.Method.MyDataCode.ToString.Replace("paymentMethod_", ""),
                                            .amount = p.Value
                                            })
                Next
                .paymentMethods = pList

                Dim invRows As List(Of InvoiceRowType) = New List(Of InvoiceRowType)

                ' Rows come from Incomings only when the runtime type's full name is exactly
                ' Receipt's; the other two cases add nothing.
                Select Case x.GetType.FullName
                    Case GetType(Data.PersistentObjects.Model.Delivery).FullName
                    Case GetType(Data.PersistentObjects.Model.Sale).FullName
                    Case GetType(Data.PersistentObjects.Model.Receipt).FullName
                        With x
                            ' Each incoming becomes a row under VAT category 8 and
                            ' E1_829_Loipes_paroxes_ with zero net, VAT and amount. Its carpet is
                            ' named by OID and category description as one unit of mu_1, and
                            ' retail and wholesale rows are identical.
                            For Each y In .Incomings
                                Dim nr As InvoiceRowType = New InvoiceRowType
                                With nr
                                    ' lineNumber is the incoming's position in Incomings, starting
                                    ' at 1.
                                    .lineNumber = x.Incomings.IndexOf(y) + 1

                                    .netValue = 0
                                    .vatCategory = 8
                                    .vatAmount = 0
                                    If Not IsWholesale(x.TYPE.MyDataCode) Then
                                        .incomeClassification = New IncomeClassificationType With {
                                        .id = 1,
                                        .classificationType = Nothing,
                                        .classificationCategory = incomeClassification.E1_829_Loipes_paroxes_.ToString,
                                        .amount = 0
                                    }
                                    Else
                                        If IsWholesale(x.TYPE.MyDataCode) Then
                                            .incomeClassification = New IncomeClassificationType With {
                                            .id = 1,
                                            .classificationType = Nothing,
                                            .classificationCategory = incomeClassification.E1_829_Loipes_paroxes_.ToString,
                                            .amount = 0
                                        }
                                        End If
                                    End If
                                    .itemCode = CType(y.Carpet, Data.BaseObjects.Model.IntBase).OID
                                    .itemDescr = CType(y.Carpet.Categorie, Data.PersistentObjects.Model.Auxiliary).DESCRIPTION
                                    .measurementUnit = Core.General.MyData.measurementUnit.mu_1
                                    .quantity = 1
                                End With
                                invRows.Add(nr)
                            Next
                        End With
                End Select
                .invoiceDetails = invRows

                Dim inv As InvoiceSummaryType = New InvoiceSummaryType
                ' A receipt always reports zero totals.
                With inv
                    .totalNetValue = 0
                    .totalVatAmount = 0
                    .totalGrossValue = 0
                    .incomeClassification = New List(Of IncomeClassificationType)
                End With

                Dim sum2 As Decimal = .invoiceDetails.Sum(Function(i) i.vatAmount)

                If inv.totalVatAmount - sum2 <> 0 Then
                    Dim mx As Decimal = .invoiceDetails.Select(Function(y) y.netValue).Max
                    Dim intv As InvoiceRowType = .invoiceDetails.First(Function(y) y.netValue = mx)
                    intv.vatAmount += inv.totalVatAmount - sum2

                End If

                ' Classifications are grouped as in the sale overload; with every row net at zero,
                ' each amount is 0.
                Dim ClassificationList = invRows.GroupBy(Function(g) New With {Key .Category = g.incomeClassification.classificationCategory,
                                                                               Key .Code = g.incomeClassification.classificationType}).Select(Function(y) New With {y.Key.Category, y.Key.Code,
                                                                                                                                                                  .Sum = y.Sum(Function(s) s.netValue)}).ToList
                For Each s In ClassificationList
                    inv.incomeClassification.Add(New IncomeClassificationType() With {.id = ClassificationList.IndexOf(s) + 1,
                                                 .classificationType = s.Code,
                                                 .classificationCategory = s.Category,
                                                 .amount = s.Sum
                                                 }
                                                 )
                Next

                .invoiceSummary = inv

            End With
        Catch ex As Exception
            Throw ex
        End Try

        Return result
    End Function
    ''' <summary>
    ''' Chooses the NewDocument overload by the XPO class name of the object. Any other class
    ''' returns Nothing.
    ''' </summary>
    Private Function GetInvoiceType(x As XPBaseObject) As Schema.Invoice.AadeBookInvoiceType
        Dim result As Schema.Invoice.AadeBookInvoiceType = Nothing
        Select Case x.ClassInfo.FullName
            Case GetType(Data.PersistentObjects.Model.Delivery).FullName
                result = Helper.NewDocument(CType(x, Data.PersistentObjects.Model.Delivery))
            Case GetType(Data.PersistentObjects.Model.Sale).FullName
                result = Helper.NewDocument(CType(x, Data.PersistentObjects.Model.Sale))
            Case GetType(Data.PersistentObjects.Model.Receipt).FullName
                result = Helper.NewDocument(CType(x, Data.PersistentObjects.Model.Receipt))
        End Select

        Return result
    End Function
    ''' <summary>
    ''' Builds documents for a list, handling only deliveries and sales. Receipts and other classes
    ''' are skipped rather than added as Nothing, so the result can be shorter than the input.
    ''' </summary>
    Private Function GetInvoiceTypes(x As List(Of XPBaseObject)) As List(Of Schema.Invoice.AadeBookInvoiceType)
        Dim result As New List(Of Schema.Invoice.AadeBookInvoiceType)
        For Each xr As XPBaseObject In x
            Dim R As Schema.Invoice.AadeBookInvoiceType = Nothing
            Select Case xr.ClassInfo.FullName
                Case GetType(Data.PersistentObjects.Model.Delivery).FullName
                    R = Helper.NewDocument(CType(xr, Data.PersistentObjects.Model.Delivery))
                Case GetType(Data.PersistentObjects.Model.Sale).FullName
                    R = Helper.NewDocument(CType(xr, Data.PersistentObjects.Model.Sale))
            End Select
            If Not Object.Equals(R, Nothing) Then
                result.Add(R)
            End If
        Next
        Return result
    End Function
    ''' <summary>
    ''' Serializes a batch of documents as one InvoicesDoc in the myDATA invoice namespace,
    ''' declaring the ecls, icls and xsi prefixes and using the invoice namespace as default. The
    ''' stream is rewound to 0 so a reader such as ReadFully starts at the beginning of the XML.
    ''' </summary>
    Private Function exportToStream(x As List(Of Schema.Invoice.AadeBookInvoiceType)) As Stream
        Dim stream As MemoryStream = New MemoryStream
        Try
            Dim setting As XmlWriterSettings = New XmlWriterSettings()
            setting.Indent = True
            setting.OmitXmlDeclaration = False
            Dim Serializer As XmlSerializer = New XmlSerializer(GetType(Schema.Invoice.InvoicesDoc), "http://www.aade.gr/myDATA/invoice/v1.0")
            Dim ns As New XmlSerializerNamespaces()
            ns.Add("ecls", "https://www.aade.gr/myDATA/expensesClassificaton/v1.0")
            ns.Add("icls", "https://www.aade.gr/myDATA/incomeClassificaton/v1.0")
            ns.Add("xsi", "http://www.w3.org/2001/XMLSchema-instance")
            ns.Add("", "http://www.aade.gr/myDATA/invoice/v1.0")

            Dim SchemaAttribute1 As XmlAttributeAttribute = New XmlAttributeAttribute("schemaLocation")
            SchemaAttribute1.Namespace = "http://www.w3.org/2001/XMLSchema-instance"
            Dim x1 As Schema.Invoice.InvoicesDoc = New Schema.Invoice.InvoicesDoc()
            x1.invoice = x

            Serializer.Serialize(stream, x1, ns)
            Dim text As String = System.Text.Encoding.ASCII.GetString(stream.ToArray())
            stream.Position = 0

        Catch ex As Exception
            Throw ex
        End Try
        Return stream
    End Function
    ''' <summary>
    ''' Wraps a single document in a one-item InvoicesDoc and serializes it with the same namespaces
    ''' as the list overload.
    ''' </summary>
    Private Function exportToStream(x As Schema.Invoice.AadeBookInvoiceType) As Stream
        Dim stream As MemoryStream = New MemoryStream
        Try
            Dim setting As XmlWriterSettings = New XmlWriterSettings()
            setting.Indent = True
            setting.OmitXmlDeclaration = False
            setting.Encoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
            Dim Serializer As XmlSerializer = New XmlSerializer(GetType(Schema.Invoice.InvoicesDoc), "http://www.aade.gr/myDATA/invoice/v1.0")
            Dim ns As New XmlSerializerNamespaces()
            ns.Add("ecls", "https://www.aade.gr/myDATA/expensesClassificaton/v1.0")
            ns.Add("icls", "https://www.aade.gr/myDATA/incomeClassificaton/v1.0")
            ns.Add("xsi", "http://www.w3.org/2001/XMLSchema-instance")
            ns.Add("", "http://www.aade.gr/myDATA/invoice/v1.0")

            Dim SchemaAttribute1 As XmlAttributeAttribute = New XmlAttributeAttribute("schemaLocation")
            SchemaAttribute1.Namespace = "http://www.w3.org/2001/XMLSchema-instance"
            Dim x1 As Schema.Invoice.InvoicesDoc = New Schema.Invoice.InvoicesDoc()

            Dim l As List(Of Schema.Invoice.AadeBookInvoiceType) = New List(Of Schema.Invoice.AadeBookInvoiceType)
            l.Add(item:=x)

            x1.invoice = l

            Serializer.Serialize(stream, x1, ns)
            Dim text As String = System.Text.Encoding.ASCII.GetString(stream.ToArray())
            ' Rewinding is needed because ReadFully copies from the current position; left at the
            ' end, the copy would be empty.
            stream.Position = 0

        Catch ex As Exception
            Throw ex
        End Try
        Return stream
    End Function
    ''' <summary>
    ''' Copies from the stream's current position to its end into a new array.
    ''' </summary>
    Public Function ReadFully(input As Stream) As Byte()
        Using ms = New MemoryStream()
            input.CopyTo(ms)
            Return ms.ToArray()
        End Using
    End Function
    ''' <summary>
    ''' Sends one document to myDATA and reports the outcome in a SignResult instead of throwing.
    ''' HTTP failures, deserialization failures and service errors all end up in ErrorsCount and
    ''' ErrorMessage. Failures while building or serializing the document happen before the Try and
    ''' reach the caller.
    ''' </summary>
    Public Async Function Send(Row As Data.PersistentObjects.Model.Invoice) As Task(Of SignResult)

        Dim Result As SignResult = New SignResult
        Dim Printer As Data.PersistentObjects.Model.FiscalPrinter = MyData.Tools.GetFiscalPrinter(Row)

        Dim InvoiceType As Schema.Invoice.AadeBookInvoiceType = Helper.GetInvoiceType(Row)
        Dim docStream = exportToStream(InvoiceType)
        Dim docBytes = ReadFully(docStream)
        ' The XML bytes are read back as UTF-8 text so the request can be stored on the result,
        ' then re-encoded as UTF-8 for the body.
        Dim docString = System.Text.Encoding.UTF8.GetString(docBytes, 0, docBytes.Length)
        ' The document's XPO OID ties the result back to the row that was sent.
        Result.OID = Row.GetMemberValue("OID")
        Result.Request = docString

        Result.Schema = "xml"
        Result.Provider = NortaVan.Core.General.FiscalPrinter.MyData
        Dim httpClient As System.Net.Http.HttpClient = New HttpClient

        Dim sendQuery = System.Web.HttpUtility.ParseQueryString(String.Empty)

        Dim myBranch As Data.PersistentObjects.Model.Branch = Row.GetMemberValue("Branch")

        Dim user As String = MyData.Tools.GetUserName(Row)
        Dim key As String = MyData.Tools.GetApiKey(Row)
        ' myDATA authenticates each call with these two headers, the user id and the subscription
        ' key found for the document.
        httpClient.DefaultRequestHeaders.Add("aade-user-id", user)
        httpClient.DefaultRequestHeaders.Add("Ocp-Apim-Subscription-Key", key)
        ' The send address comes from the fiscal printer's SendDocumentUri, passed through
        ' ServiceAddress.
        Dim sendUri = MyData.Tools.ServiceAddress($"{Printer.SendDocumentUri}{sendQuery}")
        Dim toPost = Encoding.UTF8.GetBytes(docString)
        Using byteContent = New ByteArrayContent(toPost)
            Try
                byteContent.Headers.ContentType = New MediaTypeHeaderValue("application/xml")
                Dim postResult = Await httpClient.PostAsync(sendUri, byteContent)
                Dim responseText = Await postResult.Content.ReadAsStringAsync()
                ' Status, response text and test flag are recorded before EnsureSuccessStatusCode,
                ' so a refused call still returns its HTTP status. The Catch below then replaces
                ' Response with the exception message.
                Result.Status = CType(postResult.StatusCode, String)
                Result.Response = responseText
                Result.Test = Printer.TestMode
                postResult.EnsureSuccessStatusCode()
                Dim xSerializer = New XmlSerializer(GetType(Response))
                Dim aadeResponse As Response = CType(xSerializer.Deserialize(New StringReader(responseText)), Response)
                ' Only the first response entry is read, matching the single document sent. When
                ' the service reports errors, Status takes the entry's statusCode and the errors
                ' join as "code : message" lines. Otherwise the entry's UID, mark and QR URL are
                ' copied.
                If aadeResponse.response(0).errors.Count > 0 Then
                    Result.ErrorsCount = aadeResponse.response(0).errors.Count
                    Result.Status = aadeResponse.response(0).statusCode
                    Result.ErrorMessage = String.Join(vbLf, aadeResponse.response(0).errors.Select(Function(xxx) $"{xxx.code} : {xxx.message}").ToList)
                Else
                    Result.UID = aadeResponse.response(0).invoiceUid
                    Result.Mark = CType(aadeResponse.response(0).invoiceMark, String)
                    Result.url = aadeResponse.response(0).qrUrl
                End If
            Catch exws As Exception
                ' Any failure inside the request becomes one synthetic error with code 1000, so
                ' callers always see ErrorsCount and ErrorMessage. For example, an exception with
                ' message M gives ErrorsCount 1 and "1000 : M".
                Result.Response = exws.Message
                Result.Test = Row.Branch.FiscalPrinter.TestMode

                Dim toDummy As Response = New Response
                toDummy.response = New List(Of ResponseDoc)
                Dim errorDoc As ResponseDoc = New ResponseDoc()
                errorDoc.errors = New List(Of ErrorType)
                With errorDoc
                    .errors.Add(New ErrorType With {
                            .code = CStr(1000),
                            .message = exws.Message
                            })
                End With
                toDummy.response.Add(errorDoc)
                Result.ErrorsCount = errorDoc.errors.Count
                Result.ErrorMessage = String.Join(vbLf, errorDoc.errors.Select(Function(xxx) $"{xxx.code} : {xxx.message}"))
            End Try
        End Using

        ' The client is disposed after the Using block on both paths, because the Catch absorbs
        ' every exception raised inside it.
        httpClient.Dispose()

        Return Result

    End Function
    ''' <summary>
    ''' Cancels a sent document by its mark through the provider account it was sent with. The call and the answer are
    ''' written into log; the answer's first entry holds the cancellation mark or the errors.
    ''' </summary>
    Public Async Function CancelDocument(Row As XPBaseObject,
                                         log As Data.PersistentObjects.Model.MyDataLog) As Task(Of Response)
        Dim Result As Response = Nothing
        ' Row must be an Invoice; CType throws InvalidCastException otherwise.
        Dim Document As Data.PersistentObjects.Model.Invoice = CType(Row, Data.PersistentObjects.Model.Invoice)
        Dim Printer As Data.PersistentObjects.Model.FiscalPrinter = MyData.Tools.GetFiscalPrinter(Document)
        ' The cancel call sits beside SendInvoices and takes the mark as its query.
        Dim cancelUri = $"{Printer.SendDocumentUri.Replace("SendInvoices", "CancelInvoice")}mark={Document.TaxMark}"
        ' The log is filled before the call, so request, provider and test flag are recorded even
        ' when the post fails.
        With log
            .Invoice = Document
            .Request = cancelUri
            .Schema = "xml"
            ' The provider is logged as the lowercase name of the MyData enum member.
            .Provider = NortaVan.Core.General.FiscalPrinter.MyData.ToString.ToLower
            .DemoSign = Printer.TestMode
        End With
        Using httpClient As New HttpClient
            httpClient.DefaultRequestHeaders.Add("aade-user-id", MyData.Tools.GetUserName(Document))
            httpClient.DefaultRequestHeaders.Add("Ocp-Apim-Subscription-Key", MyData.Tools.GetApiKey(Document))
            ' The cancellation is a POST with an empty body; the mark travels in the address.
            Dim postResult = Await httpClient.PostAsync(MyData.Tools.ServiceAddress(cancelUri), New ByteArrayContent(New Byte() {}))
            ' Response text and numeric status are logged before EnsureSuccessStatusCode, so a
            ' refused cancellation keeps its answer in the log. Unlike Send, the resulting
            ' HttpRequestException then reaches the caller.
            log.Response = Await postResult.Content.ReadAsStringAsync()
            log.Status = CStr(CInt(postResult.StatusCode))
            postResult.EnsureSuccessStatusCode()
            ' The answer is deserialized into the same Response type that Send reads.
            Result = CType(New XmlSerializer(GetType(Response)).Deserialize(New StringReader(log.Response)), Response)
        End Using
        Return Result

    End Function
    ''' <summary>
    ''' The company's income as myDATA books it between the two dates, summed per counterpart and type.
    ''' </summary>
    Public Async Function RequestMyIncome(Row As Data.PersistentObjects.Model.Company,
                                          dateFrom As DateTime, dateTo As DateTime) As Task(Of RequestedBookInfo)
        Dim Result As RequestedBookInfo = Nothing
        Dim query = HttpUtility.ParseQueryString(String.Empty)
        ' Dates are sent as day/month/four-digit year. The "/" in a .NET custom format is the
        ' current culture's date separator, so the thread culture decides which character is
        ' actually sent.
        query("dateFrom") = dateFrom.ToString("dd/MM/yyyy")
        query("dateTo") = dateTo.ToString("dd/MM/yyyy")
        ' CompanyRequest throws on a non-success status, so only a successful answer reaches the
        ' deserializer.
        Dim answer = Await CompanyRequest(Row, "RequestMyIncome", query)
        Result = CType(New XmlSerializer(GetType(RequestedBookInfo)).Deserialize(New StringReader(answer)), RequestedBookInfo)
        Return Result

    End Function
    ''' <summary>
    ''' The documents the company has sent from the mark Mark on, with those of them cancelled; the filters given
    ''' narrow the list, and a continuation token in the answer gives the keys of the next page.
    ''' </summary>
    Public Async Function RequestTransmittedDocs(Row As Data.PersistentObjects.Model.Company, Mark As String,
                                                Optional dateFrom As DateTime = Nothing,
                                                Optional dateTo As DateTime = Nothing,
                                                Optional receiverVatNumber As String = Nothing,
                                                Optional invType As String = Nothing,
                                                Optional maxMark As String = Nothing,
                                                Optional nextPartitionKey As String = Nothing,
                                                Optional nextRowKey As String = Nothing
                                                ) As Task(Of Schema.Invoice.RequestedDoc)
        Dim Result As Schema.Invoice.RequestedDoc = Nothing
        Dim query = HttpUtility.ParseQueryString(String.Empty)
        ' mark is always sent, even when empty; every other filter is added only when given.
        query("mark") = Mark
        ' An omitted optional DateTime equals Nothing, which is DateTime.MinValue, so the
        ' comparison skips dates left out. A date passed explicitly as MinValue is skipped too.
        If dateFrom <> Nothing Then query("dateFrom") = dateFrom.ToString("dd/MM/yyyy")
        If dateTo <> Nothing Then query("dateTo") = dateTo.ToString("dd/MM/yyyy")
        If Not String.IsNullOrEmpty(receiverVatNumber) Then query("receiverVatNumber") = receiverVatNumber
        If Not String.IsNullOrEmpty(invType) Then query("invType") = invType
        If Not String.IsNullOrEmpty(maxMark) Then query("maxMark") = maxMark
        ' Passing the continuation keys from a previous answer asks for the next page; leaving
        ' them empty starts from Mark.
        If Not String.IsNullOrEmpty(nextPartitionKey) Then query("nextPartitionKey") = nextPartitionKey
        If Not String.IsNullOrEmpty(nextRowKey) Then query("nextRowKey") = nextRowKey
        ' The answer is the raw XML string returned by CompanyRequest, deserialized into
        ' RequestedDoc.
        Dim answer = Await CompanyRequest(Row, "RequestTransmittedDocs", query)
        Result = CType(New XmlSerializer(GetType(Schema.Invoice.RequestedDoc)).Deserialize(New StringReader(answer)), Schema.Invoice.RequestedDoc)
        Return Result

    End Function
    ''' <summary>
    ''' A request of the company's own myDATA books, with its myDATA user and key: to the test service while the
    ''' company is in myDATA debug mode. A refusal throws with the service's answer.
    ''' </summary>
    Private Async Function CompanyRequest(Row As Data.PersistentObjects.Model.Company, Method As String, Query As Specialized.NameValueCollection) As Task(Of String)
        ' MyDataDebug switches between the test and the production service base.
        Dim server = If(Row.MyDataDebug, "https://mydataapidev.aade.gr", "https://mydatapi.aade.gr/myDATA")
        Using httpClient As New HttpClient
            httpClient.DefaultRequestHeaders.Add("aade-user-id", Row.aade_user_id)
            ' The company's stored aade_user_id and aade_password fill the user id and
            ' subscription key headers.
            httpClient.DefaultRequestHeaders.Add("Ocp-Apim-Subscription-Key", Row.aade_password)
            ' The collection from ParseQueryString renders as URL-encoded key=value pairs joined
            ' by &, so values with slashes or spaces arrive intact.
            Dim getResult = Await httpClient.GetAsync(MyData.Tools.ServiceAddress($"{server}/{Method}?{Query}"))
            Dim answer = Await getResult.Content.ReadAsStringAsync()
            ' The body is read before the status check so the thrown message carries the service's
            ' answer. For example, a 400 reply with body B throws "400 : B".
            If Not getResult.IsSuccessStatusCode Then Throw New HttpRequestException($"{CInt(getResult.StatusCode)} : {answer}")
            Return answer
        End Using
    End Function
End Module
End Namespace
