' Validates and bulk-prints the invoices selected in a grid, keeping a print button and an errors
' memo in step with the selection and with four lookup editors. Selection or editor changes call
' CheckForErrors, which gathers each selected document's validation errors, adds selection-wide
' checks, and flags editors through DxErrorProvider. The print handler walks the selected rows,
' prints each receipt or delivery by OID, reloads it, and advances a progress bar. HasCreditCards
' feeds CheckForErrors the rule that requires a terminal.
Imports System.Diagnostics
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports NortaVan.Core.General.Exceptions
Imports NortaVan.Core.General.MyData
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects

Partial Public Class uc_BulkPrint
    Inherits oXtraUserControl

    Private Sub dx_sb_print_Click_1(sender As Object, e As EventArgs) Handles dx_sb_print.Click
        ' Grid and options stay disabled while printing, so selection and editor values cannot
        ' change while the loop runs; the Finally block turns them back on.
        dx_lci_Grid.Enabled = False
        dx_lcg_Options.Enabled = False
        Dim ErrorList As New List(Of List(Of InvoiceValidationException))
        For Each rIndex In dx_views_main.GetSelectedRows
            Dim Invoice As Invoice = dx_views_main.GetRow(rIndex).Document
            ErrorList.Add(InvoiceHelper.Errors.GetErrors(Invoice, False))
        Next
        Dim Errors As List(Of String) = ErrorList.SelectMany(Function(x) x).Distinct.Select(Function(y) y.Message).Distinct.ToList
        ' The selected handles are snapshotted so that each handle's position gives the progress
        ' fraction.
        Dim SelectedRows As List(Of Integer) = dx_views_main.GetSelectedRows.ToList
        Try
            For Each rIndex In dx_views_main.GetSelectedRows
                Dim myInvoice As Invoice = dx_views_main.GetRow(rIndex).Document
                ' The AppDocs entry holding this same Invoice instance is found by reference, and
                ' its index in Data is turned into a grid row handle for scrolling and refreshing.
                Dim myAppDocs = Data.FirstOrDefault(Function(x) x.Document Is myInvoice)
                Dim rt As Integer = dx_views_main.GetRowHandle(Data.IndexOf(myAppDocs))
                dx_views_main.MakeRowVisible(rt)

                ' Dispatch is by the XPO class's full type name, so only exact Receipt or Delivery
                ' types reach a print routine.
                Select Case myInvoice.ClassInfo.FullName
                    Case "NortaVan.Data.PersistentObjects.Model.Receipt"
                        PrintReceipt(myInvoice.OID)
                        ' Reload re-reads the printed object from the data store so that
                        ' RefreshRow shows its stored state.
                        CType(myInvoice, Receipt).Reload()

                    Case "NortaVan.Data.PersistentObjects.Model.Delivery"
                        PrintDeliveryNew(myInvoice.OID)
                        CType(myInvoice, Delivery).Reload()
                    Case "NortaVan.Data.PersistentObjects.Model.Sale"
                End Select
                dx_views_main.RefreshRow(rt)
                ' The "/" operator divides as floating point and the result is rounded into the
                ' Integer; for example, the 3rd of 7 selected rows gives (3/7)*100 ≈ 42.86, so 43.
                Dim Progress As Integer = ((SelectedRows.IndexOf(rIndex) + 1) / SelectedRows.Count) * 100

                ' The bar is redrawn only when the percentage changes, and DoEvents lets the form
                ' repaint inside this long-running click handler.
                If CInt(ProgressBarControl.EditValue) <> Progress Then
                    ProgressBarControl.EditValue = Progress
                    ProgressBarControl.Refresh()
                    Application.DoEvents()
                End If
            Next
        Catch ex As Exception
        Finally
            ' This runs whether or not printing stopped early, notifying listeners with no
            ' argument and re-enabling the disabled controls.
            RaiseEvent onFilterChanged(Nothing)
            dx_lci_Grid.Enabled = True
            dx_lcg_Options.Enabled = True
        End Try
    End Sub

    Private Sub dx_views_main_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles dx_views_main.SelectionChanged
        CheckForErrors()
    End Sub

    Private Sub dx_gle_EditValueChanged(sender As Object, e As EventArgs) Handles dx_gle_ShippingMethod.EditValueChanged, dx_gle_ShippingPurpose.EditValueChanged, dx_gle_PaymentMethod.EditValueChanged, dx_gle_Terminal.EditValueChanged
        CheckForErrors()
    End Sub

    ''' <summary>
    ''' Rebuilds every error indication from scratch, which is why existing provider errors are
    ''' cleared first; it is public so other code can re-run validation.
    ''' </summary>
    Public Sub CheckForErrors()
        DxErrorProvider.ClearErrors()
        Dim Docs As New List(Of AppDocs)
        Dim ErrorList As New List(Of InvoiceValidationException)
        For Each rIndex In dx_views_main.GetSelectedRows
            Dim doc = dx_views_main.GetRow(rIndex)
            ' Passing True here differs from the print handler's False; the flag's effect lives
            ' inside InvoiceHelper.
            Dim Errors = InvoiceHelper.Errors.GetErrors(doc.Document, True)
            Docs.Add(doc)
            ErrorList.AddRange(Errors)
        Next
        ' Only Critical and Error events block; warnings and lower levels stay in ErrorList for
        ' the per-field checks below.
        Dim ErrorListByCritical As List(Of InvoiceValidationException) = ErrorList.Where(Function(xx) xx.EventType = TraceEventType.Critical Or xx.EventType = TraceEventType.Error).Distinct.ToList
        Dim NumPrinted As Integer = Docs.Where(Function(x) x.Document.PRINTED = True).Count
        ' Counting distinct routes and entity types lets one selection be limited to a single
        ' route and a single document type.
        Dim PrintedRoutes As List(Of Route) = Docs.Select(Function(x) x.Appointment.Route).Distinct.ToList
        Dim Docklist As List(Of String) = Docs.Select(Function(x) x.Document.EntityType).Distinct.ToList
        dx_sb_print.Enabled = ((ErrorListByCritical.Count = 0) And (NumPrinted = 0) And (Docs.Count > 0) AndAlso (Docklist.Count = 1) AndAlso (PrintedRoutes.Count = 1))

        Dim isReceipt = Docklist.Contains("NortaVan.Data.PersistentObjects.Model.Receipt")
        Dim isDelivery = Docklist.Contains("NortaVan.Data.PersistentObjects.Model.Delivery")
        Dim isSale = Docklist.Contains("NortaVan.Data.PersistentObjects.Model.Sale")
        ' PRINTED
        If NumPrinted > 0 Then
            ' One already-printed document among the selection is enough; with 2 rows selected and
            ' 1 printed, NumPrinted is 1 and this message is added.
            ErrorListByCritical.Add(New InvoiceValidationException("Εχετε επιλέξει εκτυπωμένα παραστατικά", InvErrorGroup.General, TraceEventType.Critical))
        End If
        ' ROUTES
        If PrintedRoutes.Count > 1 Then
            ErrorListByCritical.Add(New InvoiceValidationException("Εχετε επιλέξει παραπάνω από ένα δρομολόγια", InvErrorGroup.General, TraceEventType.Critical))
        End If
        'DOCLIST
        If Docklist.Count > 1 Then
            ErrorListByCritical.Add(New InvoiceValidationException("Εχετε επιλέξει παραπάνω από έναν τύπο παραστατικού", InvErrorGroup.General, TraceEventType.Critical))
        End If
        'Sum
        If ErrorListByCritical.Count > 0 Then
            ' Messages are shown one per line; when the list is empty the memo shows the count of
            ' selected documents instead.
            dx_me_errors.Text = String.Join(vbCrLf, ErrorListByCritical.Select(Function(x) x.Message))
        Else
            dx_me_errors.Text = $"Εχετε επιλέξει {Docs.Count} παραστατικά προς εκτύπωση"
        End If
        ' The editor is flagged only if some selected document has an error on this field and the
        ' editor's value is Nothing or Guid.Empty; the count shown is the number of matching
        ' errors.
        If ErrorList.Where(Function(x) x.Field = "NortaVan.Data.PersistentObjects.Model.PaymentMethod").Count > 0 Then
            If Not Equals(dx_gle_PaymentMethod.EditValue, Nothing) Then
                If CType(dx_gle_PaymentMethod.EditValue, Guid) = Guid.Empty Then
                    Dim msg = "{0} παραστατικά δεν έχουν έγκυρο τρόπο πληρωμής"
                    Dim errtxt = String.Format(msg, ErrorList.Where(Function(x) x.Field = "NortaVan.Data.PersistentObjects.Model.PaymentMethod").Count)
                    DxErrorProvider.SetError(dx_gle_PaymentMethod, errtxt, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
                End If
            Else
                Dim msg = "{0} παραστατικά δεν έχουν έγκυρο τρόπο πληρωμής"
                Dim errtxt = String.Format(msg, ErrorList.Where(Function(x) x.Field = "NortaVan.Data.PersistentObjects.Model.PaymentMethod").Count)
                DxErrorProvider.SetError(dx_gle_PaymentMethod, errtxt, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
            End If
        End If

        ' The same editor check, for ShippingMethod errors.
        If ErrorList.Where(Function(x) x.Field = "NortaVan.Data.PersistentObjects.Model.ShippingMethod").Count > 0 Then
            If Not Equals(dx_gle_ShippingMethod.EditValue, Nothing) Then
                If CType(dx_gle_ShippingMethod.EditValue, Guid) = Guid.Empty Then
                    Dim msg = "{0} παραστατικά δεν έχουν έγκυρο τρόπο αποστολής"
                    Dim errtxt = String.Format(msg, ErrorList.Where(Function(x) x.Field = "NortaVan.Data.PersistentObjects.Model.ShippingMethod").Count)
                    DxErrorProvider.SetError(dx_gle_ShippingMethod, errtxt, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
                End If
            Else
                Dim msg = "{0} παραστατικά δεν έχουν έγκυρο τρόπο αποστολής"
                Dim errtxt = String.Format(msg, ErrorList.Where(Function(x) x.Field = "NortaVan.Data.PersistentObjects.Model.ShippingMethod").Count)
                DxErrorProvider.SetError(dx_gle_ShippingMethod, errtxt, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
            End If
        End If
        ' The same editor check, for ShippingPurpose errors.
        If ErrorList.Where(Function(x) x.Field = "NortaVan.Data.PersistentObjects.Model.ShippingPurpose").Count > 0 Then
            If Not Equals(dx_gle_ShippingPurpose.EditValue, Nothing) Then
                If CType(dx_gle_ShippingPurpose.EditValue, Guid) = Guid.Empty Then
                    Dim msg = "{0} παραστατικά δεν έχουν έγκυρο σκοπό διακίνησης"
                    Dim errtxt = String.Format(msg, ErrorList.Where(Function(x) x.Field = "NortaVan.Data.PersistentObjects.Model.ShippingPurpose").Count)
                    DxErrorProvider.SetError(dx_gle_ShippingPurpose, errtxt, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
                End If
            Else
                Dim msg = "{0} παραστατικά δεν έχουν έγκυρο σκοπό διακίνησης"
                Dim errtxt = String.Format(msg, ErrorList.Where(Function(x) x.Field = "NortaVan.Data.PersistentObjects.Model.ShippingPurpose").Count)
                DxErrorProvider.SetError(dx_gle_ShippingPurpose, errtxt, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
            End If
        End If
        ' Unlike the three checks above, the terminal rule comes from the documents' payments
        ' rather than from validation errors.
        If HasCreditCards() Then
            If Not Equals(dx_gle_Terminal.EditValue, Nothing) Then
                If CType(dx_gle_Terminal.EditValue, Guid) = Guid.Empty Then
                    Dim errtxt = "Υπάρχουν παραστατικά που θα πληρωθούν με πιστωτική κάρτα\n.Παρακαλώ επιλέξτε τερματικό για να συνεχίσει η διαδικασία"
                    DxErrorProvider.SetError(dx_gle_Terminal, errtxt, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
                End If
            Else
                Dim errtxt = "Υπάρχουν παραστατικά που θα πληρωθούν με πιστωτική κάρτα\n.Παρακαλώ επιλέξτε τερματικό για να συνεχίσει η διαδικασία"
                DxErrorProvider.SetError(dx_gle_Terminal, errtxt, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
            End If
        End If
        ' This final assignment overrides the one made earlier, so the button ends up enabled only
        ' when rows are selected and none of the editors carries a provider error.
        dx_sb_print.Enabled = (dx_views_main.GetSelectedRows.Count > 0) AndAlso (Not DxErrorProvider.HasErrors)
    End Sub

    Private Function HasCreditCards() As Boolean
        Dim HasCrCards As Boolean = False
        ' Each loop value is a row handle, despite the variable's name.
        For Each Invoice In dx_views_main.GetSelectedRows
            Dim Bulkdoc As AppDocs = dx_views_main.GetRow(Invoice)
            ' Only Delivery documents are inspected; any other type never triggers the terminal
            ' requirement.
            If TypeOf Bulkdoc.Document Is Delivery Then
                If Bulkdoc.Document.iPayments.Where(Function(x) x.Method.MyDataCode = NortaVan.Core.General.MyData.paymentMethod.CRCARD).Count > 0 Then
                    HasCrCards = True
                    ' The first matching document settles the answer, so the remaining rows are
                    ' skipped.
                    Exit For
                End If
            End If
        Next

        Return HasCrCards
    End Function
End Class
