' Builds lists of validation errors for invoices inside the nested Errors class of the partial
' InvoiceHelper class. GetFooterErrors re-derives the footer totals of a Delivery or Sale from its
' lines and from each other, and records one exception per figure that does not reconcile.
' GetWholesaleErrors checks that the customer (ACCEPTER) carries the tax and company details an
' Invoice needs. Both functions run every check rather than stopping at the first failure, so
' callers receive all problems at once.
Imports DevExpress.Xpo
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.RalvoRix
Imports NortaVan.Utils.MyData

Partial Public Class InvoiceHelper

    Partial Public Class Errors

        ''' <summary>
        ''' Chooses the checks by the XPO class name of the persistent object, so invoice is used
        ''' late-bound. Any class other than Delivery or Sale falls through the Select and yields an
        ''' empty list.
        ''' </summary>
        Private Shared Function GetFooterErrors(invoice As Object) As List(Of Core.General.Exceptions.InvoiceValidationException)
            Dim lExceptions As New List(Of Core.General.Exceptions.InvoiceValidationException)
            ' Every footer error is tagged with error group 2 and raised at
            ' TraceEventType.Critical.
            Dim ErrorLevel As Core.General.MyData.InvErrorGroup = 2

            Select Case invoice.ClassInfo.FullName
                Case GetType(Model.Delivery).FullName
                    Dim aDelivery = DirectCast(invoice, Model.Delivery)
                    ' The gross amount must equal the exact sum of the line NetValue figures, with
                    ' no rounding tolerance.
                    If aDelivery.Outgoings.Sum(Function(x) x.NetValue) <> aDelivery.GrossAmount Then
                        lExceptions.Add(New Core.General.Exceptions.InvoiceValidationException("Πρόβλημα στην μικτή αξία του παραστατικού", ErrorLevel, TraceEventType.Critical))
                    End If
                    ' Accepts the stored Discount if it lies within 0.01 of GrossAmount *
                    ' DiscountRate / 100, rounded away from zero. Example: gross 123.45 at rate 10
                    ' gives 12.345, which rounds to 12.35, so a discount of 12.34 passes and a
                    ' discount of 12.33 is flagged.
                    If Math.Round(aDelivery.Discount - 0.01, 2) > Math.Round(aDelivery.GrossAmount * aDelivery.DiscountRate / 100, 2, MidpointRounding.AwayFromZero) OrElse Math.Round(aDelivery.GrossAmount * aDelivery.DiscountRate / 100, 2, MidpointRounding.AwayFromZero) > Math.Round(aDelivery.Discount + 0.01, 2) Then
                        lExceptions.Add(New Core.General.Exceptions.InvoiceValidationException("Πρόβλημα στην έκπτωση του παραστατικού", ErrorLevel, TraceEventType.Critical))
                    End If
                    ' Gross minus Discount must give NetAmount exactly. This is the first link of
                    ' the chain Net + OtherCharges = PreTax, PreTax + Tax = Payable, Payable -
                    ' Deposit = Total. Example: 100 - 10 = 90, 90 + 5 = 95, 95 + 22.80 = 117.80,
                    ' 117.80 - 17.80 = 100.
                    If aDelivery.GrossAmount - aDelivery.Discount <> aDelivery.NetAmount Then
                        lExceptions.Add(New Core.General.Exceptions.InvoiceValidationException("Πρόβλημα στην καθαρή αξία του παραστατικού", ErrorLevel, TraceEventType.Critical))
                    End If
                    If aDelivery.NetAmount + aDelivery.OtherCharges <> aDelivery.PreTaxAmount Then
                        lExceptions.Add(New Core.General.Exceptions.InvoiceValidationException("Πρόβλημα στην αξία πρό φόρου του παραστατικού", ErrorLevel, TraceEventType.Critical))
                    End If
                    ' The net value of outgoings whose exemption category is not ve_0 is taken out
                    ' of the taxable base before the rate is applied. The rate from dbHelper.Vat,
                    ' chosen by company country, customer tax status and publish date, is used as
                    ' a multiplier directly, unlike DiscountRate, which is divided by 100.
                    ' Example: pre-tax 100 with 20 exempt at 0.24 gives 19.20.
                    Dim aVatExemptedOutgoingsSum = aDelivery.Outgoings.Where(Function(x) x.VatExemption <> NortaVan.Core.General.MyData.vatExemptionCategory.ve_0).Sum(Function(y) y.NetValue)
                    If Math.Round(aDelivery.Discount - 0.01, 2) > aDelivery.Tax - Math.Round((aDelivery.PreTaxAmount - aVatExemptedOutgoingsSum) * NortaVan.Data.Controler.dbHelper.Vat(aDelivery.Branch.Company.City.Country, aDelivery.ACCEPTER.TaxStatus, aDelivery.PUBLISHED), 2, MidpointRounding.AwayFromZero) > Math.Round(aDelivery.Discount + 0.01, 2) Then
                        lExceptions.Add(New Core.General.Exceptions.InvoiceValidationException("Πρόβλημα στον ΦΠΑ του παραστατικού", ErrorLevel, TraceEventType.Critical))
                    End If
                    If aDelivery.PreTaxAmount + aDelivery.Tax <> aDelivery.PayableAmount Then
                        lExceptions.Add(New Core.General.Exceptions.InvoiceValidationException("Πρόβλημα στο πληρωτέο ποσό του παραστατικού", ErrorLevel, TraceEventType.Critical))
                    End If
                    If aDelivery.PreTaxAmount + aDelivery.Tax <> aDelivery.PayableAmount Then
                        lExceptions.Add(New Core.General.Exceptions.InvoiceValidationException("Πρόβλημα στο πληρωτέο ποσό του παραστατικού", ErrorLevel, TraceEventType.Critical))
                    End If
                    If aDelivery.PayableAmount - aDelivery.Deposit <> aDelivery.Total Then
                        lExceptions.Add(New Core.General.Exceptions.InvoiceValidationException("Πρόβλημα στο τελικό ποσό του παραστατικού", ErrorLevel, TraceEventType.Critical))
                    End If
                ' Sales repeat the delivery checks over SaleItems, with one difference: the VAT
                ' check here is exact rather than tolerant.
                Case GetType(Model.Sale).FullName
                    Dim aSale = DirectCast(invoice, Model.Sale)
                    If aSale.SaleItems.Sum(Function(x) x.NetValue) <> aSale.GrossAmount Then
                        lExceptions.Add(New Core.General.Exceptions.InvoiceValidationException("Πρόβλημα στην μικτή αξία του παραστατικού", ErrorLevel, TraceEventType.Critical))
                    End If
                    If Math.Round(aSale.Discount - 0.01, 2) > Math.Round(aSale.GrossAmount * aSale.DiscountRate / 100, 2, MidpointRounding.AwayFromZero) OrElse Math.Round(aSale.GrossAmount * aSale.DiscountRate / 100, 2, MidpointRounding.AwayFromZero) > Math.Round(aSale.Discount + 0.01, 2) Then
                        lExceptions.Add(New Core.General.Exceptions.InvoiceValidationException("Πρόβλημα στην έκπτωση του παραστατικού", ErrorLevel, TraceEventType.Critical))
                    End If
                    If aSale.GrossAmount - aSale.Discount <> aSale.NetAmount Then
                        lExceptions.Add(New Core.General.Exceptions.InvoiceValidationException("Πρόβλημα στην καθαρή αξία του παραστατικού", ErrorLevel, TraceEventType.Critical))
                    End If
                    Dim aVatExemptedItemsSum = aSale.SaleItems.Where(Function(x) x.vatExemptionCategory <> NortaVan.Core.General.MyData.vatExemptionCategory.ve_0).Sum(Function(y) y.NetValue)
                    ' Tax must match the computed VAT exactly. Math.Round without a
                    ' MidpointRounding argument rounds half to even, so a base of 0.125 becomes
                    ' 0.12, not 0.13.
                    If aSale.Tax <> Math.Round((aSale.PreTaxAmount - aVatExemptedItemsSum) * NortaVan.Data.Controler.dbHelper.Vat(aSale.Branch.Company.City.Country, aSale.ACCEPTER.TaxStatus, aSale.PUBLISHED), 2) Then
                        lExceptions.Add(New Core.General.Exceptions.InvoiceValidationException("Πρόβλημα στον ΦΠΑ του παραστατικού", ErrorLevel, TraceEventType.Critical))
                    End If
                    If aSale.NetAmount + aSale.OtherCharges <> aSale.PreTaxAmount Then
                        lExceptions.Add(New Core.General.Exceptions.InvoiceValidationException("Πρόβλημα στην αξία πρό φόρου του παραστατικού", ErrorLevel, TraceEventType.Critical))
                    End If
                    If aSale.PreTaxAmount + aSale.Tax <> aSale.PayableAmount Then
                        lExceptions.Add(New Core.General.Exceptions.InvoiceValidationException("Πρόβλημα στο πληρωτέο ποσό του παραστατικού", ErrorLevel, TraceEventType.Critical))
                    End If
                    If aSale.PreTaxAmount + aSale.Tax <> aSale.PayableAmount Then
                        lExceptions.Add(New Core.General.Exceptions.InvoiceValidationException("Πρόβλημα στο πληρωτέο ποσό του παραστατικού", ErrorLevel, TraceEventType.Critical))
                    End If
                    If aSale.PayableAmount - aSale.Deposit <> aSale.Total Then
                        lExceptions.Add(New Core.General.Exceptions.InvoiceValidationException("Πρόβλημα στο τελικό ποσό του παραστατικού", ErrorLevel, TraceEventType.Critical))
                    End If
            End Select
            ' Returns the exceptions in the order the checks ran. It returns an empty list when
            ' every figure reconciles.
            Return lExceptions
        End Function


        Protected Shared Function InvoiceVat(Row As Model.Sale) As Decimal
            Dim aSum As Decimal
            Dim lIssues As New List(Of InvSum)

            Return aSum
        End Function


        ''' <summary>
        ''' Validates the customer's identity data. Unlike the footer checks, the severity comes
        ''' from GetMyDataFieldErrorLevel for this invoice. DirectCast to Model.Invoice throws
        ''' InvalidCastException for any other type.
        ''' </summary>
        Private Shared Function GetWholesaleErrors(invoice As Object) As List(Of NortaVan.Core.General.Exceptions.InvoiceValidationException)
            Dim result As New List(Of NortaVan.Core.General.Exceptions.InvoiceValidationException)

            Dim ErrorLevel As TraceEventType = GetMyDataFieldErrorLevel(invoice)
            Dim aInvoice = DirectCast(invoice, Model.Invoice)
            Dim MyDataErrorGroup As Core.General.MyData.InvErrorGroup = 2
            ' The tax ID and tax office checks run only when the customer's region city has
            ' country value 0. The profession and company-name checks below apply to customers in
            ' any country.
            If aInvoice.ACCEPTER.Region.City.Country = 0 Then  'Ελλάδα
                ' A missing tax ID, or one that fails TaxisTools.CheckAFM after trimming
                ' surrounding spaces, gives the same error.
                If Equals(aInvoice.ACCEPTER.Vat, Nothing) OrElse Not NortaVan.Utils.MyData.TaxisTools.CheckAFM(aInvoice.ACCEPTER.Vat.Trim) Then
                    result.Add(New NortaVan.Core.General.Exceptions.InvoiceValidationException("Ο πελάτης δεν έχει έγκυρο ΑΦΜ", MyDataErrorGroup, ErrorLevel))
                End If
                ' A tax office reference whose OID is Guid.Empty is treated as having no tax
                ' office assigned.
                If Equals(aInvoice.ACCEPTER.TaxOffice.OID, Guid.Empty) Then
                    result.Add(New NortaVan.Core.General.Exceptions.InvoiceValidationException("Ο πελάτης δεν έχει Δ.Ο.Υ.", MyDataErrorGroup, ErrorLevel))
                End If
            End If

            ' The same Guid.Empty test marks a customer with no profession.
            If Equals(aInvoice.ACCEPTER.Profession.OID, Guid.Empty) Then
                result.Add(New NortaVan.Core.General.Exceptions.InvoiceValidationException("Ο πελάτης δεν έχει επάγγελμα", MyDataErrorGroup, ErrorLevel))
            End If
            ' An empty or whitespace-only company name is reported as missing company details.
            If Equals(aInvoice.ACCEPTER.Firm, Nothing) OrElse String.IsNullOrWhiteSpace(aInvoice.ACCEPTER.Firm) OrElse String.IsNullOrEmpty(aInvoice.ACCEPTER.Firm) Then
                result.Add(New NortaVan.Core.General.Exceptions.InvoiceValidationException("Ελλειπή στοιχεία εταιρείας", MyDataErrorGroup, ErrorLevel))
            End If

            ' One entry per failed check, all with group 2. An empty list means the customer data
            ' passed.
            Return result
        End Function

    End Class

End Class
