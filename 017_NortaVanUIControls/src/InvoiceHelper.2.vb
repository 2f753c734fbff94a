' Validates invoice documents and collects every problem found as an InvoiceValidationException,
' rather than stopping at the first one. Each exception carries a group (Header or Details) and a
' TraceEventType severity. GetHeaderErrors checks document-level fields: numbering, acceptor,
' type, payments, shipping, tax status, shipment time and duplicate numbering. GetDetailsErrors
' picks its checks from the persistent class name, recomputing line arithmetic for Delivery
' documents and checking zero values for Sale documents. Both take Object and rely on late binding
' for ClassInfo, so callers must pass an XPO invoice object.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Core.General.Exceptions
Imports NortaVan.Data.PersistentObjects.Model
''' <summary>
''' Contains code to assist in the creation and
''' processing of erp invoices 
''' </summary>
Partial Public Class InvoiceHelper

#Region "Errors"

    Partial Public Class Errors
        ''' <summary>
        ''' The argument is implicitly cast to Invoice below, so any object that is not an Invoice
        ''' raises InvalidCastException instead of producing errors.
        ''' </summary>
        Private Shared Function GetHeaderErrors(invoice As Object) As List(Of InvoiceValidationException)
            Dim result As New List(Of InvoiceValidationException)
            Dim group As MyData.InvErrorGroup = MyData.InvErrorGroup.Header
            Dim inv As Invoice = invoice
            'Check if document has an acceptor
            'v2.5 allows empty acceptor for extended data
            If Not inv.PRINTED And inv.NUMBER > 0 Then
                ' A positive NUMBER on an unprinted document is critical; a document with NUMBER 0
                ' passes whether printed or not.
                result.Add(New InvoiceValidationException("Το παραστατικό έχει αριθμό ενώ δεν έχει σημανθεί ως εκτυπωμένο", group, TraceEventType.Critical))
            End If
            ' An acceptor with an empty OID is accepted only for the wholesale expense invoice
            ' type without suction or payment; every other type gets a critical error.
            If inv.ACCEPTER.OID = Guid.Empty AndAlso inv.TYPE.MyDataCode <> MyData.invoiceType.Wholesale_expense_invoice_without_suction_or_payment Then
                result.Add(New InvoiceValidationException("Δεν είναι δυνατή η έκδοση παραστατικού στον συγκεκριμένο πελάτη", group, TraceEventType.Critical))
            End If
            'Check if invoice is listed as wholesale and acceptor is retail
            'v2.6 check if  document type is wholesale and acceptor is retail
            If inv.ACCEPTER.Wholesale = False AndAlso IsWholesale(inv.TYPE.MyDataCode) Then
                result.Add(New InvoiceValidationException("Δεν είναι δυνατή η έκδοση παραστατικού χονδρικής σε πελάτη λιανικής", group, TraceEventType.Critical))
            End If
            ' Severity comes from GetMyDataFieldErrorLevel and is shared by the payment and
            ' shipping-purpose checks, so both move together when that level changes.
            Dim lev As TraceEventType = GetMyDataFieldErrorLevel(invoice)
            If Equals(inv.TYPE, Nothing) OrElse Equals(inv.TYPE.OID, Guid.Empty) Then
                result.Add(New InvoiceValidationException("Δεν έχετε επιλέξει τύπο παραστατικού", group, TraceEventType.Critical))

            End If
            ' Receipts skip the payment check. For other classes, an empty payment list or any
            ' payment whose method is noPaymentType is reported once.
            If Not invoice.ClassInfo.FullName = GetType(Receipt).FullName Then
                If inv.iPayments.Count = 0 OrElse inv.iPayments.Where(Function(x) x.Method.MyDataCode = MyData.paymentMethod.noPaymentType).Count > 0 Then
                    result.Add(New InvoiceValidationException("Παρακαλώ προσθέστε τρόπους πληρωμής", group, lev))
                End If
            End If
            ' Shipping method and purpose are required only for Delivery and Sale. A missing
            ' method is only a warning, while a missing purpose uses the computed level.
            If invoice.ClassInfo.FullName = GetType(Delivery).FullName OrElse invoice.ClassInfo.FullName = GetType(Sale).FullName Then
                If Equals(inv.ShippingMethod, Nothing) OrElse Equals(inv.ShippingMethod.OID, Guid.Empty) Then
                    result.Add(New InvoiceValidationException("Παρακαλώ επιλέξτε τρόπο αποστολής", group, TraceEventType.Warning))
                End If

                If Equals(inv.ShippingPurpose, Nothing) OrElse Equals(inv.ShippingPurpose.OID, Guid.Empty) Then
                    result.Add(New InvoiceValidationException("Παρακαλώ επιλέξτε σκοπό διακίνησης", group, lev))
                End If
            End If

            ' The truck check applies to every class and is always a warning.
            If Equals(inv.Truck, Nothing) OrElse Equals(inv.Truck.OID, Guid.Empty) Then
                result.Add(New InvoiceValidationException("Παρακαλώ επιλέξτε οχημα", group, TraceEventType.Warning))
            End If
            ' Acceptor and invoice tax status must be equal, with both Nothing counting as equal.
            If Not Equals(inv.ACCEPTER.TaxStatus, inv.TaxStatus) Then
                result.Add(New InvoiceValidationException("Το καθεστώς ΦΠΑ  πελάτη και παραστατικού διαφέρουν ", group, TraceEventType.Critical))
            End If

            ' A delivery note is recognised either by its MyData code through the utility or by
            ' the type's own flag, and either one makes the start time mandatory.
            If (NortaVan.Utils.MyData.Tools.isDeliveryNote(inv.TYPE.MyDataCode, False) OrElse (inv.TYPE.isDeliveryNote)) AndAlso Equals(inv.ShipmentStartTime, Nothing) Then
                result.Add(New InvoiceValidationException(Nothing, "Δεν έχετε καταχωρήσει ημερομηνία έναρξης αποστολής", group, TraceEventType.Critical))
            End If

            ' A start time even one minute before Date.Now is critical, so the time must be set in
            ' the future at validation time.
            If IsDate(inv.ShipmentStartTime) AndAlso inv.ShipmentStartTime < Date.Now Then
                result.Add(New InvoiceValidationException(Nothing, "Η ημερομηνία έναρξης αποστολής είναι μικρότερη της τρέχουσας", group, TraceEventType.Critical))
            End If
            ' The duplicate search runs only for numbered documents with a selected type. It
            ' matches the same PUBLISHED year, type OID and NUMBER through the invoice's own
            ' session.
            If inv.NUMBER <> 0 AndAlso Not Equals(inv.TYPE.OID, Guid.Empty) Then
                Dim duplicates = From x In inv.Session.Query(Of Invoice)() Where x.PUBLISHED.Year = inv.PUBLISHED.Year AndAlso x.TYPE.OID = inv.TYPE.OID AndAlso x.NUMBER = inv.NUMBER
                If duplicates.Count > 0 Then
                    result.Add(New InvoiceValidationException(Nothing, "Υπάρχει παραστατικό με ίδια σειρά και αρίθμηση στο ίδιο οικονομικό έτος", group, TraceEventType.Critical))
                End If
            End If
            Return result
        End Function

        ''' <summary>
        ''' Classes other than Delivery and Sale match no case and return an empty list.
        ''' </summary>
        Private Shared Function GetDetailsErrors(invoice As Object) As List(Of InvoiceValidationException)
            Dim result As New List(Of InvoiceValidationException)
            Dim group As MyData.InvErrorGroup = MyData.InvErrorGroup.Details
            Select Case invoice.ClassInfo.FullName
                Case GetType(Delivery).FullName
                    Dim del As Delivery = invoice
                    If del.Outgoings.Count = 0 Then
                        result.Add(New InvoiceValidationException(Nothing, "Το παραστατικό δεν περιλαμβάνει είδη", group, TraceEventType.Critical))
                    End If
                    Dim pl As Pricelist = del.ACCEPTER.Pricelist
                    For Each Item As Outgoing In del.Outgoings
                        ' Zero net value is an error only when Matching.ValueSign reports a
                        ' nonzero sign for this class and type. Line positions in messages are
                        ' IndexOf plus one, so the first line reads as 1.
                        If Matching.ValueSign(del.ClassInfo.FullName, invoice.Type) <> Core.General.TransSign.zero Then
                            If Item.NetValue = 0 Then
                                Dim msg = $"Η αξία της {del.Outgoings.IndexOf(Item) + 1}ης γραμμής είναι μηδενική"
                                result.Add(New InvoiceValidationException(msg, group, TraceEventType.Critical))
                            End If
                        End If
                        ' Looks up the first Incoming for the same carpet, using the uow session
                        ' rather than the invoice's session.
                        Dim ori As Incoming = New XPQuery(Of Incoming)(uow).Where(Function(i) i.Carpet.OID = Item.Carpet.OID).FirstOrDefault()
                        Dim opl As Pricelist = ori.Receipt.Pricelist
                        Dim npl As Pricelist = ori.Receipt.ACCEPTER.Pricelist
                        Dim Quantities As Decimal
                        ' The line's gross value must equal the sum of its carpet detail NetValue
                        ' exactly. For example, details of 70 and 50 require GrossValue 120.
                        Quantities = Item.Carpet.CarpetDetails.Sum(Function(x) x.NetValue)
                        ' When gross fails, the discount and net checks are skipped, so a bad
                        ' gross yields one error for that line.
                        If Not Quantities.Equals(Item.GrossValue) Then
                            Dim msg = $"Πρόβλημα στην μικτή αξία της {del.Outgoings.IndexOf(Item) + 1}ης γραμμής"
                            result.Add(New InvoiceValidationException(msg, group, TraceEventType.Critical))
                        Else
                            ' The discount is recomputed to two decimals. For example, GrossValue
                            ' 120 at DiscountRate 15 gives 18.00, so Discount must be 18 and
                            ' NetValue must then be 102.
                            If Math.Round((Item.GrossValue * Item.DiscountRate) / 100, 2) <> Item.Discount Then
                                Dim msg = $"Πρόβλημα στην έκπτωση της {del.Outgoings.IndexOf(Item) + 1}ης γραμμής"
                                result.Add(New InvoiceValidationException(msg, group, TraceEventType.Critical))
                            End If
                            If Item.GrossValue - Item.Discount <> Item.NetValue Then
                                Dim msg = $"Πρόβλημα στην καθαρή αξία της {del.Outgoings.IndexOf(Item) + 1}ης γραμμής"
                                result.Add(New InvoiceValidationException(msg, group, TraceEventType.Critical))
                            End If
                        End If

                        ' Each carpet detail with zero Value is reported with two positions: the
                        ' detail index plus one and the line index plus one.
                        For Each w In Item.Carpet.CarpetDetails
                            If w.Value = 0 Then
                                Dim msg = $"Πρόβλημα στην αξία της {Item.Carpet.CarpetDetails.IndexOf(w) + 1}ης εργασίας της {del.Outgoings.IndexOf(Item) + 1}ης γραμμής"
                                result.Add(New InvoiceValidationException(msg, group, TraceEventType.Critical))
                            End If
                        Next
                    Next
                Case GetType(Sale).FullName
                    Dim saleInvoice As Sale = invoice
                    If saleInvoice.SaleItems.Count = 0 Then
                        result.Add(New InvoiceValidationException(Nothing, "Το παραστατικό δεν περιλαμβάνει είδη", group, TraceEventType.Critical))
                    End If
                    For Each Item As SaleItem In saleInvoice.SaleItems
                        ' A zero net value under a nonzero sign reports only that error and skips
                        ' the quantity and price checks for the line. Under a zero sign, only
                        ' quantity is checked.
                        If Matching.ValueSign(invoice.ClassInfo.FullName, invoice.Type) <> Core.General.TransSign.zero AndAlso Item.NetValue = 0 Then
                            Dim msg = $"Η αξία της {saleInvoice.SaleItems.IndexOf(Item) + 1}ης γραμμής είναι μηδενική"
                            result.Add(New InvoiceValidationException(msg, group, TraceEventType.Critical))
                        Else
                            If Item.Quantity = 0 Then
                                Dim msg = $"Η ποσότητα της {saleInvoice.SaleItems.IndexOf(Item) + 1}ης γραμμής είναι μηδενική"
                                result.Add(New InvoiceValidationException(msg, group, TraceEventType.Critical))
                            End If
                            If Matching.ValueSign(invoice.ClassInfo.FullName, invoice.Type) <> Core.General.TransSign.zero Then
                                If Item.Price = 0 Then
                                    Dim msg = $"Η τιμή της {saleInvoice.SaleItems.IndexOf(Item) + 1}ης γραμμής είναι μηδενική"
                                    result.Add(New InvoiceValidationException(msg, group, TraceEventType.Critical))
                                End If
                            End If
                        End If

                    Next

            End Select
            Return result
        End Function

    End Class

#End Region

End Class
