' Checks a Delivery, Sale or Receipt against the rules it must meet for MyData transmission and
' gathers every failure into a list of InvoiceValidationException instead of throwing. One nested
' Errors class holds a single shared function that dispatches on the object's class name. Each
' branch runs a near-identical sequence of checks: fiscal printer setup, document type code,
' whether it was already transmitted, customer VAT for wholesale, shipping, payment method,
' zero-value lines and income classification compatibility. The branches differ mainly in where
' they read line data from and in which optional checks they include.
Imports NortaVan.Core.General.MyData
Imports NortaVan.Core.General.Exceptions
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Utils.MyData

Partial Public Class InvoiceHelper
        Partial Public Class Errors

        ''' <summary>
        ''' The invoice is taken as Object and its ClassInfo is read late-bound, so the caller may
        ''' pass any of the three persistent types. Every check runs even after an earlier one
        ''' fails, so the result can hold several errors for one document.
        ''' </summary>
        Public Shared Function GetMyDataErrors(invoice As Object) As List(Of InvoiceValidationException)
            Dim errorList As New List(Of InvoiceValidationException)
            ' Only an exact match of the full class name enters a branch. Any other name,
            ' including a type not listed here, falls through and returns an empty list.
            Select Case invoice.ClassInfo.FullName
                Case GetType(NortaVan.Data.PersistentObjects.Model.Delivery).FullName
                    Dim trueInvoice As Delivery = CType(invoice, Delivery)
                    ' GetFiscalPrinter is called afresh for each of these four checks. An empty
                    ' OID means no printer is set, but the following checks still read its type
                    ' and signing flags.
                    If NortaVan.Utils.MyData.Tools.GetFiscalPrinter(CType(invoice, Invoice)).OID = Guid.Empty Then errorList.Add(New InvoiceValidationException("Δεν έχετε ορίσει φορολογικό ", InvErrorGroup.MyData, TraceEventType.Error))
                    ' A printer of type No is an error only for documents whose MyData code
                    ' InvType classifies as Retail. Wholesale documents pass this check.
                    If NortaVan.Utils.MyData.Tools.GetFiscalPrinter(CType(invoice, Invoice)).FiscalPrinterType = NortaVan.Core.General.FiscalPrinter.No AndAlso InvoiceHelper.InvType(trueInvoice.TYPE.MyDataCode) = InvoiceType.Retail Then errorList.Add(New InvoiceValidationException("Δεν έχετε ορίσει φορολογικό ή ο φορολογικός δεν είναι συμβατός", InvErrorGroup.MyData, TraceEventType.Error))
                    ' Here and on the next line, the non-short-circuit And evaluates both sides.
                    ' The printer is therefore fetched even when the document is not retail, or
                    ' not wholesale. An error is added only when the matching SignRetail or
                    ' SignWholsale flag is False.
                    If IsRetail(trueInvoice.TYPE.MyDataCode) And Not NortaVan.Utils.MyData.Tools.GetFiscalPrinter(CType(invoice, Invoice)).SignRetail Then errorList.Add(New InvoiceValidationException("Δεν επιτρέπεται η σήμανση παραστατικών λιανικής .", InvErrorGroup.MyData, TraceEventType.Error))
                    If IsWholesale(trueInvoice.TYPE.MyDataCode) And Not NortaVan.Utils.MyData.Tools.GetFiscalPrinter(CType(invoice, Invoice)).SignWholsale Then errorList.Add(New InvoiceValidationException("Δεν επιτρέπεται η σήμανση παραστατικών χονδρικής .", InvErrorGroup.MyData, TraceEventType.Error))
                    ' Collects the income classifications of the services on every carpet detail
                    ' across all outgoings, de-duplicated per outgoing and then overall. For
                    ' example, services classed A, A, B and B give [A, B].
                    Dim iClass As List(Of incomeClassification) = trueInvoice.Outgoings.SelectMany(Function(x) x.Carpet.CarpetDetails.Select(Function(y) y.Service.incomeClassification).Distinct).Distinct.ToList
                    ' Declared as Object because Retail and WholeSale read different properties,
                    ' incomeClassificationCode1 and incomeClassificationCode. Unknown gets an
                    ' empty list, and any other InvType result leaves it Nothing before it is
                    ' passed to CompareIncomeClassificationCodes.
                    Dim iClassCode As Object = Nothing
                    Select Case InvoiceHelper.InvType(trueInvoice.TYPE.MyDataCode)
                        Case InvoiceType.Unknown
                            iClassCode = New List(Of incomeClassificationCodes)
                        Case InvoiceType.Retail
                            iClassCode = trueInvoice.Outgoings.SelectMany(Function(x) x.Carpet.CarpetDetails.Select(Function(y) y.Service.incomeClassificationCode1).Distinct).Distinct.ToList
                        Case InvoiceType.WholeSale
                            iClassCode = trueInvoice.Outgoings.SelectMany(Function(x) x.Carpet.CarpetDetails.Select(Function(y) y.Service.incomeClassificationCode).Distinct).Distinct.ToList
                    End Select
                    ' A document type whose MyData code is inv_0_0 produces an error asking the
                    ' user to check the document's settings.
                    If trueInvoice.TYPE.MyDataCode = NortaVan.Core.General.MyData.invoiceType.inv_0_0 Then errorList.Add(New InvoiceValidationException("Ελέγξτε την παραμετροποίηση του παραστατικού", InvErrorGroup.MyData, TraceEventType.Error))
                    ' Counts as already transmitted only when both UID and TaxMark are non-blank
                    ' after trimming. For example, UID "abc" with TaxMark "  " adds no error.
                    If Not Equals(trueInvoice.UID, Nothing) AndAlso trueInvoice.UID.Trim.Length > 0 AndAlso Not Equals(trueInvoice.TaxMark, Nothing) AndAlso trueInvoice.TaxMark.Trim.Length > 0 Then errorList.Add(New InvoiceValidationException("Το παραστατικό έχει ήδη διαβιβαστεί", InvErrorGroup.MyData, TraceEventType.Error))
                    ' Only wholesale documents check the customer's VAT number, and only when the
                    ' accepter's region resolves to a city in Greece. Retail and Unknown cases do
                    ' nothing here.
                    Select Case InvoiceHelper.InvType(trueInvoice.TYPE.MyDataCode)
                        Case InvoiceType.Unknown
                        Case InvoiceType.Retail
                        Case InvoiceType.WholeSale
                            If trueInvoice.ACCEPTER.Region.City.Country = NortaVan.Core.General.Countries.Greece Then
                                ' A missing Vat short-circuits before Trim. Otherwise the trimmed
                                ' value is handed to CheckAFM, and a False result adds the error.
                                If Equals(trueInvoice.ACCEPTER.Vat, Nothing) OrElse Not NortaVan.Utils.MyData.TaxisTools.CheckAFM(trueInvoice.ACCEPTER.Vat.Trim) Then errorList.Add(New InvoiceValidationException("Ο πελάτης δεν έχει έγκυρο ΑΦΜ", InvErrorGroup.MyData, TraceEventType.Error))
                            End If
                    End Select
                    ' The first constructor argument carries the class name of the offending
                    ' ShippingPurpose, or Nothing when none is set. A purpose whose code is
                    ' movePurpose_0 is treated the same as a missing one.
                    If Equals(trueInvoice.ShippingPurpose, Nothing) OrElse trueInvoice.ShippingPurpose.MyDataCode = NortaVan.Core.General.MyData.movePurpose.movePurpose_0 Then errorList.Add(New InvoiceValidationException(If(trueInvoice.ShippingPurpose Is Nothing, Nothing, trueInvoice.ShippingPurpose.ClassInfo.FullName), "Δεν έχετε επιλέξει έγκυρο σκοπό διακίνησης", InvErrorGroup.MyData, TraceEventType.Error))
                    ' The shipping method is rejected when absent or when its OID is Guid.Empty.
                    If Equals(trueInvoice.ShippingMethod, Nothing) OrElse Equals(trueInvoice.ShippingMethod.OID, Guid.Empty) Then errorList.Add(New InvoiceValidationException(If(trueInvoice.ShippingMethod Is Nothing, Nothing, trueInvoice.ShippingMethod.ClassInfo.FullName), "Παρακαλώ επιλέξτε τρόπο αποστολής", InvErrorGroup.MyData, TraceEventType.Error))
                    ' The truck fails when missing or when its Plate is Nothing. An empty Plate
                    ' string is not tested for here.
                    If Equals(trueInvoice.Truck, Nothing) OrElse Equals(trueInvoice.Truck.Plate, Nothing) Then errorList.Add(New InvoiceValidationException("Δεν έχετε επιλέξει έγκυρο όχημα", InvErrorGroup.MyData, TraceEventType.Error))
                    ' Any payment whose method code is paymentMethod_0 triggers one error, however
                    ' many such payments exist. The class name of the first matching payment is
                    ' attached.
                    If trueInvoice.iPayments.Where(Function(x) x.Method.MyDataCode = NortaVan.Core.General.MyData.paymentMethod.paymentMethod_0).Count > 0 Then errorList.Add(New InvoiceValidationException(trueInvoice.iPayments.Where(Function(x) x.Method.MyDataCode = NortaVan.Core.General.MyData.paymentMethod.paymentMethod_0).FirstOrDefault.ClassInfo.FullName, "Δεν έχετε επιλέξει έγκυρο τρόπο πληρωμής", InvErrorGroup.MyData, TraceEventType.Error))
                    ' Zero-net-value outgoings are rejected unless the company's MyDataSkipNull
                    ' flag is set. This sits outside the delivery-note block, so it also applies
                    ' to delivery notes.
                    If trueInvoice.Outgoings.Where(Function(s) s.NetValue = 0D).Count > 0 AndAlso Not trueInvoice.Branch.Company.MyDataSkipNull Then errorList.Add(New InvoiceValidationException("Δεν επιτρέπονται γραμμές με μηδενική αξία", InvErrorGroup.MyData, TraceEventType.Error))
                    ' Classification checks are skipped for delivery notes. In both Compare calls,
                    ' True means the collected values are missing or incompatible with the
                    ' document's MyData code, and an error is added.
                    If IsDeliveryNote(trueInvoice.TYPE.MyDataCode) = False Then
                        If MyDataSettings.CompareIncomeClassification(trueInvoice.TYPE.MyDataCode, iClass) Then errorList.Add(New InvoiceValidationException("Υπάρχουν είδη χωρίς κατηγορία my data ή τα είδη δεν είναι συμβατά με τον τύπο παραστατικού", InvErrorGroup.MyData, TraceEventType.Error))
                        If MyDataSettings.CompareIncomeClassificationCodes(trueInvoice.TYPE.MyDataCode, iClassCode) Then errorList.Add(New InvoiceValidationException("Υπάρχουν είδη χωρίς κωδικό Ε3 my data ή τα είδη δεν είναι συμβατά με τον τύπο παραστατικού", InvErrorGroup.MyData, TraceEventType.Error))
                    End If
                    ' Clearing the local reference has no effect on the object the caller passed
                    ' in.
                    trueInvoice = Nothing
                ' The Sale branch reads classifications from SaleItems' Item rather than from
                ' carpet details. It adds no shipping-method check and attaches no class names to
                ' its errors.
                Case GetType(NortaVan.Data.PersistentObjects.Model.Sale).FullName
                    Dim trueInvoice As Sale = CType(invoice, Sale)
                    Dim invt As InvoiceType = InvoiceHelper.InvType(trueInvoice.TYPE.MyDataCode)
                    If NortaVan.Utils.MyData.Tools.GetFiscalPrinter(CType(invoice, Invoice)).OID = Guid.Empty Then errorList.Add(New InvoiceValidationException("Δεν έχετε ορίσει φορολογικό ", InvErrorGroup.MyData, TraceEventType.Error))
                    If NortaVan.Utils.MyData.Tools.GetFiscalPrinter(CType(invoice, Invoice)).FiscalPrinterType = NortaVan.Core.General.FiscalPrinter.No AndAlso InvoiceHelper.InvType(trueInvoice.TYPE.MyDataCode) = InvoiceType.Retail Then errorList.Add(New InvoiceValidationException("Δεν έχετε ορίσει φορολογικό ή ο φορολογικός δεν είναι συμβατός", InvErrorGroup.MyData, TraceEventType.Error))
                    If IsRetail(trueInvoice.TYPE.MyDataCode) And Not NortaVan.Utils.MyData.Tools.GetFiscalPrinter(CType(invoice, Invoice)).SignRetail Then errorList.Add(New InvoiceValidationException("Δεν επιτρέπεται η σήμανση παραστατικών λιανικής .", InvErrorGroup.MyData, TraceEventType.Error))
                    If IsWholesale(trueInvoice.TYPE.MyDataCode) And Not NortaVan.Utils.MyData.Tools.GetFiscalPrinter(CType(invoice, Invoice)).SignWholsale Then errorList.Add(New InvoiceValidationException("Δεν επιτρέπεται η σήμανση παραστατικών χονδρικής .", InvErrorGroup.MyData, TraceEventType.Error))
                    ' Single-level Distinct over the items' classifications. For example, items
                    ' classed X, Y, X give [X, Y].
                    Dim iClass As List(Of incomeClassification) = trueInvoice.SaleItems.Select(Function(x) x.Item.incomeClassification).Distinct.ToList
                    Dim iClassCode As Object = Nothing
                    Select Case InvoiceHelper.InvType(trueInvoice.TYPE.MyDataCode)
                        Case InvoiceType.Unknown
                            iClassCode = New List(Of incomeClassificationCodes)
                        Case InvoiceType.Retail
                            ' Retail reads incomeClassificationCode1 and wholesale reads
                            ' incomeClassificationCode, matching the Delivery branch.
                            iClassCode = trueInvoice.SaleItems.Select(Function(x) x.Item.incomeClassificationCode1).Distinct.ToList
                        Case InvoiceType.WholeSale
                            iClassCode = trueInvoice.SaleItems.Select(Function(x) x.Item.incomeClassificationCode).Distinct.ToList
                    End Select
                    If trueInvoice.TYPE.MyDataCode = NortaVan.Core.General.MyData.invoiceType.inv_0_0 Then errorList.Add(New InvoiceValidationException("Ελέγξτε την παραμετροποίηση του παραστατικού", InvErrorGroup.MyData, TraceEventType.Error))
                    ' The same double non-blank test on UID and TaxMark as in the other branches.
                    If Not Equals(trueInvoice.UID, Nothing) AndAlso trueInvoice.UID.Trim.Length > 0 AndAlso Not Equals(trueInvoice.TaxMark, Nothing) AndAlso trueInvoice.TaxMark.Trim.Length > 0 Then errorList.Add(New InvoiceValidationException("Το παραστατικό έχει ήδη διαβιβαστεί", InvErrorGroup.MyData, TraceEventType.Error))
                    Select Case InvoiceHelper.InvType(trueInvoice.TYPE.MyDataCode)
                        Case InvoiceType.Unknown
                        Case InvoiceType.Retail
                        Case InvoiceType.WholeSale
                            ' As in the other branches, the VAT check applies only to wholesale
                            ' documents for customers located in Greece.
                            If trueInvoice.ACCEPTER.Region.City.Country = NortaVan.Core.General.Countries.Greece Then
                                If Equals(trueInvoice.ACCEPTER.Vat, Nothing) OrElse Not NortaVan.Utils.MyData.TaxisTools.CheckAFM(trueInvoice.ACCEPTER.Vat.Trim) Then errorList.Add(New InvoiceValidationException("Ο πελάτης δεν έχει έγκυρο ΑΦΜ", InvErrorGroup.MyData, TraceEventType.Error))
                            End If
                    End Select
                    ' Unlike the Delivery and Receipt branches, this error carries no class name
                    ' of the shipping purpose.
                    If Equals(trueInvoice.ShippingPurpose, Nothing) OrElse trueInvoice.ShippingPurpose.MyDataCode = NortaVan.Core.General.MyData.movePurpose.movePurpose_0 Then errorList.Add(New InvoiceValidationException("Δεν έχετε επιλέξει έγκυρο σκοπό διακίνησης", InvErrorGroup.MyData, TraceEventType.Error))
                    ' Here, too, the truck fails when missing or when its Plate is Nothing.
                    If Equals(trueInvoice.Truck, Nothing) OrElse Equals(trueInvoice.Truck.Plate, Nothing) Then errorList.Add(New InvoiceValidationException("Δεν έχετε επιλέξει έγκυρο όχημα", InvErrorGroup.MyData, TraceEventType.Error))
                    ' Reports the paymentMethod_0 case without naming the offending payment.
                    If trueInvoice.iPayments.Where(Function(x) x.Method.MyDataCode = NortaVan.Core.General.MyData.paymentMethod.paymentMethod_0).Count > 0 Then errorList.Add(New InvoiceValidationException("Δεν έχετε επιλέξει έγκυρο τρόπο πληρωμής", InvErrorGroup.MyData, TraceEventType.Error))
                    If IsDeliveryNote(trueInvoice.TYPE.MyDataCode) = False Then
                        ' For sales, zero-value lines are checked only for non-delivery-note
                        ' types. They are reported under the Lines group at Information severity,
                        ' and the company's MyDataSkipNull flag is not consulted.
                        If trueInvoice.SaleItems.Where(Function(s) s.NetValue = 0D).Count <> 0 Then errorList.Add(New InvoiceValidationException("Δεν επιτρέπονται γραμμές με μηδενική αξία", InvErrorGroup.Lines, TraceEventType.Information))
                        ' True from either Compare call marks the item classifications or E3 codes
                        ' as missing or incompatible with the document type.
                        If MyDataSettings.CompareIncomeClassification(trueInvoice.TYPE.MyDataCode, iClass) Then errorList.Add(New InvoiceValidationException("Υπάρχουν είδη χωρίς κατηγορία my data ή τα είδη δεν είναι συμβατά με τον τύπο παραστατικού", InvErrorGroup.MyData, TraceEventType.Error))
                        If MyDataSettings.CompareIncomeClassificationCodes(trueInvoice.TYPE.MyDataCode, iClassCode) Then errorList.Add(New InvoiceValidationException("Υπάρχουν είδη χωρίς κωδικό Ε3 my data ή τα είδη δεν είναι συμβατά με τον τύπο παραστατικού", InvErrorGroup.MyData, TraceEventType.Error))
                    End If
                    ' This again only releases the local reference.
                    trueInvoice = Nothing
                ' The Receipt branch mirrors the Delivery branch but walks Incomings instead of
                ' Outgoings. It has no zero-value-line check.
                Case GetType(NortaVan.Data.PersistentObjects.Model.Receipt).FullName
                    Dim trueInvoice As Receipt = CType(invoice, Receipt)
                    If NortaVan.Utils.MyData.Tools.GetFiscalPrinter(CType(invoice, Invoice)).OID = Guid.Empty Then errorList.Add(New InvoiceValidationException("Δεν έχετε ορίσει φορολογικό ", InvErrorGroup.MyData, TraceEventType.Error))
                    If NortaVan.Utils.MyData.Tools.GetFiscalPrinter(CType(invoice, Invoice)).FiscalPrinterType = NortaVan.Core.General.FiscalPrinter.No AndAlso InvoiceHelper.InvType(trueInvoice.TYPE.MyDataCode) = InvoiceType.Retail Then errorList.Add(New InvoiceValidationException("Δεν έχετε ορίσει φορολογικό ή ο φορολογικός δεν είναι συμβατός", InvErrorGroup.MyData, TraceEventType.Error))
                    If IsRetail(trueInvoice.TYPE.MyDataCode) And Not NortaVan.Utils.MyData.Tools.GetFiscalPrinter(CType(invoice, Invoice)).SignRetail Then errorList.Add(New InvoiceValidationException("Δεν επιτρέπεται η σήμανση παραστατικών λιανικής .", InvErrorGroup.MyData, TraceEventType.Error))
                    If IsWholesale(trueInvoice.TYPE.MyDataCode) And Not NortaVan.Utils.MyData.Tools.GetFiscalPrinter(CType(invoice, Invoice)).SignWholsale Then errorList.Add(New InvoiceValidationException("Δεν επιτρέπεται η σήμανση παραστατικών χονδρικής .", InvErrorGroup.MyData, TraceEventType.Error))
                    ' Flattens the service classifications of every carpet detail across all
                    ' incomings, de-duplicated per incoming and then overall.
                    Dim iClass As List(Of incomeClassification) = trueInvoice.Incomings.SelectMany(Function(x) x.Carpet.CarpetDetails.Select(Function(y) y.Service.incomeClassification).Distinct).Distinct.ToList
                    Dim iClassCode As Object = Nothing
                    ' As elsewhere, Unknown yields an empty code list and the other two types pick
                    ' the retail or wholesale code property.
                    Select Case InvoiceHelper.InvType(trueInvoice.TYPE.MyDataCode)
                        Case InvoiceType.Unknown
                            iClassCode = New List(Of incomeClassificationCodes)
                        Case InvoiceType.Retail
                            iClassCode = trueInvoice.Incomings.SelectMany(Function(x) x.Carpet.CarpetDetails.Select(Function(y) y.Service.incomeClassificationCode1).Distinct).Distinct.ToList
                        Case InvoiceType.WholeSale
                            iClassCode = trueInvoice.Incomings.SelectMany(Function(x) x.Carpet.CarpetDetails.Select(Function(y) y.Service.incomeClassificationCode).Distinct).Distinct.ToList
                    End Select
                    If trueInvoice.TYPE.MyDataCode = NortaVan.Core.General.MyData.invoiceType.inv_0_0 Then errorList.Add(New InvoiceValidationException("Ελέγξτε την παραμετροποίηση του παραστατικού", InvErrorGroup.MyData, TraceEventType.Error))
                    ' A receipt with both UID and TaxMark filled in is reported as already
                    ' transmitted.
                    If Not Equals(trueInvoice.UID, Nothing) AndAlso trueInvoice.UID.Trim.Length > 0 AndAlso Not Equals(trueInvoice.TaxMark, Nothing) AndAlso trueInvoice.TaxMark.Trim.Length > 0 Then errorList.Add(New InvoiceValidationException("Το παραστατικό έχει ήδη διαβιβαστεί", InvErrorGroup.MyData, TraceEventType.Error))
                    Select Case InvoiceHelper.InvType(trueInvoice.TYPE.MyDataCode)
                        Case InvoiceType.Unknown
                        Case InvoiceType.Retail
                        Case InvoiceType.WholeSale
                            ' The VAT check is limited to wholesale receipts whose accepter is in
                            ' Greece.
                            If trueInvoice.ACCEPTER.Region.City.Country = NortaVan.Core.General.Countries.Greece Then
                                If Equals(trueInvoice.ACCEPTER.Vat, Nothing) OrElse Not NortaVan.Utils.MyData.TaxisTools.CheckAFM(trueInvoice.ACCEPTER.Vat.Trim) Then errorList.Add(New InvoiceValidationException("Ο πελάτης δεν έχει έγκυρο ΑΦΜ", InvErrorGroup.MyData, TraceEventType.Error))
                            End If
                    End Select
                    ' As in Delivery, the purpose's class name is attached when one exists.
                    If Equals(trueInvoice.ShippingPurpose, Nothing) OrElse trueInvoice.ShippingPurpose.MyDataCode = NortaVan.Core.General.MyData.movePurpose.movePurpose_0 Then errorList.Add(New InvoiceValidationException(If(trueInvoice.ShippingPurpose Is Nothing, Nothing, trueInvoice.ShippingPurpose.ClassInfo.FullName), "Δεν έχετε επιλέξει έγκυρο σκοπό διακίνησης", InvErrorGroup.MyData, TraceEventType.Error))
                    ' A receipt with no shipping method, or one whose OID is empty, is rejected.
                    If Equals(trueInvoice.ShippingMethod, Nothing) OrElse Equals(trueInvoice.ShippingMethod.OID, Guid.Empty) Then errorList.Add(New InvoiceValidationException(If(trueInvoice.ShippingMethod Is Nothing, Nothing, trueInvoice.ShippingMethod.ClassInfo.FullName), "Παρακαλώ επιλέξτε τρόπο αποστολής", InvErrorGroup.MyData, TraceEventType.Error))
                    If Equals(trueInvoice.Truck, Nothing) OrElse Equals(trueInvoice.Truck.Plate, Nothing) Then errorList.Add(New InvoiceValidationException("Δεν έχετε επιλέξει έγκυρο όχημα", InvErrorGroup.MyData, TraceEventType.Error))
                    ' One error names the first paymentMethod_0 payment, even if several match.
                    If trueInvoice.iPayments.Where(Function(x) x.Method.MyDataCode = NortaVan.Core.General.MyData.paymentMethod.paymentMethod_0).Count > 0 Then errorList.Add(New InvoiceValidationException(trueInvoice.iPayments.Where(Function(x) x.Method.MyDataCode = NortaVan.Core.General.MyData.paymentMethod.paymentMethod_0).FirstOrDefault.ClassInfo.FullName, "Δεν έχετε επιλέξει έγκυρο τρόπο πληρωμής", InvErrorGroup.MyData, TraceEventType.Error))
                    ' Delivery-note types skip both classification comparisons here as well.
                    If IsDeliveryNote(trueInvoice.TYPE.MyDataCode) = False Then
                        If MyDataSettings.CompareIncomeClassification(trueInvoice.TYPE.MyDataCode, iClass) Then errorList.Add(New InvoiceValidationException("Υπάρχουν είδη χωρίς κατηγορία my data ή τα είδη δεν είναι συμβατά με τον τύπο παραστατικού", InvErrorGroup.MyData, TraceEventType.Error))
                        If MyDataSettings.CompareIncomeClassificationCodes(trueInvoice.TYPE.MyDataCode, iClassCode) Then errorList.Add(New InvoiceValidationException("Υπάρχουν είδη χωρίς κωδικό Ε3 my data ή τα είδη δεν είναι συμβατά με τον τύπο παραστατικού", InvErrorGroup.MyData, TraceEventType.Error))
                    End If
                    ' Only the local variable is cleared.
                    trueInvoice = Nothing
            End Select
            ' The list is empty when every check passes or when the class name matched none of the
            ' three types.
            Return errorList
        End Function
    End Class
End Class
