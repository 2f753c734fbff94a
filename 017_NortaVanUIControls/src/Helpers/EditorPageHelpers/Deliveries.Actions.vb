Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.BaseObjects
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Utils.MyData

Namespace Helpers.EditorPageHelpers

    ''' <summary>
    ''' The page's buttons and actions for a delivery note that the other parts wire: next line,
    ''' My Data, attachment, preview, check-out, the transformation menu, service change,
    ''' recalculation and line deletion, and the print of the note itself.
    ''' </summary>
    Partial Public Class Deliveries

        ''' <summary>
        ''' The delivery being edited on the page.
        ''' </summary>
        Private ReadOnly Property Datasource As Model.Delivery
            Get
                Return Page.EditorControl.Datasource
            End Get
        End Property

#Region "Actions"

        ''' <summary>
        ''' Offers the types the note's type transforms to (Trans, WholSaleTrans) and its reversal.
        ''' The new document is made in the page's unit of work and opens in its own editor.
        ''' </summary>
        Private ReadOnly Property TransDocumentAction As DelegatePopupMenuAction
            Get
                If Object.Equals(_TransDocumentAction, Nothing) Then
                    _TransDocumentAction = New DelegatePopupMenuAction(AddressOf CanTransDocument) With {
                        .Caption = "Μετασχηματισμός", .Orientation = Orientation.Vertical, .Type = ActionType.Navigation,
                        .Edge = ActionEdge.Right, .Behavior = ActionBehavior.HideBarOnClick}
                Else
                    _TransDocumentAction.Actions.Clear()
                End If
                If Not Object.Equals(Editor.Datasource, Nothing) AndAlso Not Object.Equals(Datasource.TYPE, Nothing) Then
                    For Each Target As Model.DocumentType In {Datasource.TYPE.Trans, Datasource.TYPE.WholSaleTrans}
                        If Not Object.Equals(Target, Nothing) Then
                            Dim Type As Model.DocumentType = Target
                            _TransDocumentAction.Actions.Add(New DelegateAction(Function() True, Sub() OpenDocument(TransTo(Type))) With {.Caption = Type.DESCRIPTION})
                        End If
                    Next
                    If Not Object.Equals(Datasource.TYPE.Reversal, Nothing) Then
                        _TransDocumentAction.Actions.Add(New DelegateAction(Function() True, Sub() OpenDocument(CreateReversal())) With {.Caption = Datasource.TYPE.Reversal.DESCRIPTION})
                    End If
                End If
                Return _TransDocumentAction
            End Get
        End Property

        ''' <summary>
        ''' Only a printed note is transformed or reversed.
        ''' </summary>
        Private Function CanTransDocument(ByVal container As IContentContainer) As Boolean
            Return Not Object.Equals(Editor.Datasource, Nothing) AndAlso Datasource.PRINTED
        End Function

        Private Sub OpenDocument(ByVal Document As Model.Delivery)
            UiHelper.Editors.ShowEditor(Page, Document, GetType(Deliveries), GetType(RecordEditors.Delivery), Nothing, Nothing, True, False)
        End Sub

        ''' <summary>
        ''' Lists the enabled carpet-cleaning services; the chosen one replaces the cleaning service
        ''' of the selected lines, as the lines' own menu does.
        ''' </summary>
        Private ReadOnly Property ChangeServices As DelegatePopupMenuAction
            Get
                If Object.Equals(_ChangeServicesAction, Nothing) Then
                    _ChangeServicesAction = New DelegatePopupMenuAction(AddressOf CanShowChangePrices) With {
                        .Caption = "Υπηρεσίες", .Orientation = Orientation.Vertical, .Type = ActionType.Navigation,
                        .Edge = ActionEdge.Right, .Behavior = ActionBehavior.HideBarOnClick}
                Else
                    _ChangeServicesAction.Actions.Clear()
                End If
                For Each Service As Model.Service In New DevExpress.Xpo.XPQuery(Of Model.Service)(uow).Where(Function(s) s.ServiceType = Core.General.ServiceTypes.CarpetCleaning).ToList
                    If Service.ENABLED Then
                        Dim Chosen As Model.Service = Service
                        _ChangeServicesAction.Actions.Add(New DelegateAction(Function() True, Sub() CType(Editor.EditorHelper, RecordEditors.Delivery).ChangeService(Chosen)) With {.Caption = Chosen.DESCRIPTION})
                    End If
                Next
                Return _ChangeServicesAction
            End Get
        End Property

        ''' <summary>
        ''' Prices every line again from its carpet's tasks and rebuilds the note's totals.
        ''' </summary>
        Private ReadOnly Property RecalculateAction As DelegateAction
            Get
                If Object.Equals(_RecalculateAction, Nothing) Then
                    _RecalculateAction = New DelegateAction(Function() CanShowChangePrices(Nothing), AddressOf Recalculate) With {
                        .Caption = "Επανυπολογισμός", .Type = ActionType.Navigation, .Edge = ActionEdge.Right, .Behavior = ActionBehavior.HideBarOnClick}
                End If
                Return _RecalculateAction
            End Get
        End Property

        Private Sub Recalculate()
            Try
                UiHelper.Manager.ContainerControl.Cursor = Cursors.WaitCursor
                For Each Detail As Model.Outgoing In Datasource.Outgoings
                    Call New CarpetInfos(Detail.Carpet).CalculateTasks(False)
                    With Detail
                        .GrossValue = .Carpet.CarpetDetails.Sum(Function(o) o.Value)
                        .Discount = Math.Round((.GrossValue * .DiscountRate), 2)
                        .NetValue = Math.Round((.GrossValue - .Discount), 2)
                    End With
                Next
                CType(Editor.EditorHelper, RecordEditors.Delivery).CalculateSums()
                View.RefreshData()
            Catch ex As Exception
                UiHelper.ShowMessageBox("Επανυπολογισμός αξίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                UiHelper.Manager.ContainerControl.Cursor = Cursors.Default
            End Try
        End Sub

        ''' <summary>
        ''' Deletes the selected lines of a note that is not printed; the lines' grid recomputes the
        ''' totals when a row goes.
        ''' </summary>
        Private ReadOnly Property DeleteRowAction As DelegateAction
            Get
                If Object.Equals(_DeleteRowAction, Nothing) Then
                    _DeleteRowAction = New DelegateAction(Function() CanShowChangePrices(Nothing) AndAlso View.SelectedRowsCount > 0, Sub() View.DeleteSelectedRows()) With {
                        .Caption = "Διαγραφή γραμμής", .Type = ActionType.Navigation, .Edge = ActionEdge.Right, .Behavior = ActionBehavior.HideBarOnClick}
                End If
                Return _DeleteRowAction
            End Get
        End Property

#End Region

#Region "Buttons"

        ''' <summary>
        ''' Moves the focus to the next line of the note; the last line keeps it.
        ''' </summary>
        Private Sub NextRowButton_Click(sender As Object, e As EventArgs)
            If View.FocusedRowHandle < View.RowCount - 1 Then View.FocusedRowHandle += 1
        End Sub

        Private Sub PreviewButton_Click(sender As Object, e As EventArgs)
            If Object.Equals(Editor.Datasource, Nothing) Then
                ShowMessageBox("Προεπισκόπηση παραστατικού", "Επιλέξτε πρώτα παραστατικό", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' The preview reads the note by its OID, so unsaved changes would not show in it.
            If uow.GetObjectsToSave.Count <> 0 Then
                ShowMessageBox("Προεπισκόπηση παραστατικού", "Θα πρέπει να αποθηκεύσετε τις αλλαγές")
                Exit Sub
            End If
            Dim Files = (From f In {InvoiceHelper.Matching.ReportFile(TableName, Datasource.TYPE), InvoiceHelper.Matching.ThermalReportFile(TableName, Datasource.TYPE)}
                         Where Not String.IsNullOrEmpty(f) AndAlso IO.File.Exists(f) Select New IO.FileInfo(f)).ToArray
            If Files.Length = 0 Then
                ShowMessageBox("Εκτύπωση παραστατικού", "Δεν έχετε ορίσει αρχείο εκτύπωσης ή το αρχειο εκτύπωσης δεν βρέθηκε", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Try
                Dim Params As New Parameter With {.Name = "CopyValue", .Type = GetType(String), .Visible = False, .Value = "Πρωτότυπο"}
                ShowPreviewGroup(Page, Datasource.ClassInfo.ClassType, Datasource.OID, Files, {Params}, False)
            Catch ex As Exception
                ShowMessageBox("Προεπισκόπηση παραστατικού", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End Sub

        ''' <summary>
        ''' Prints the attachment (the accompanying list) of the note's type on the reports printer.
        ''' </summary>
        Private Sub PrintAttachmentButton_Click(sender As Object, e As EventArgs)
            If Object.Equals(Editor.Datasource, Nothing) Then Exit Sub
            Dim FileName As String = InvoiceHelper.Matching.Attachment(TableName, Datasource.TYPE)
            If String.IsNullOrEmpty(FileName) Then
                ShowMessageBox(AttachmentMsgTitle, "Δεν έχετε ορίσει αρχείο εκτύπωσης", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf Not IO.File.Exists(FileName) Then
                ShowMessageBox(AttachmentMsgTitle, "Δεν βρέθηκε το αρχείο εκτύπωσης", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf Not UiHelper.DeviceSettings.IsPrinterValid(UiHelper.DeviceSettings.ReportsPrinter) Then
                ShowMessageBox(AttachmentMsgTitle, "Ο εκτυπωτής αναφορών δεν είναι υπαρκτός", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Try
                    Using Report As New XtraReport
                        Report.LoadLayout(FileName)
                        Report.DataSource = New List(Of Model.Delivery) From {Datasource}
                        Report.PrinterName = UiHelper.DeviceSettings.ReportsPrinter
                        Report.Print()
                    End Using
                Catch ex As Exception
                    ShowMessageBox(AttachmentMsgTitle, ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End Sub

        ''' <summary>
        ''' Matches the note's carpets against their scans: lists those that have not been checked
        ''' out of the plant yet.
        ''' </summary>
        Private Sub CheckOutButton_Click(sender As Object, e As EventArgs)
            If Object.Equals(Editor.Datasource, Nothing) Then Exit Sub
            Dim Scans As New DevExpress.Xpo.XPQuery(Of Model.ScannedCarpet)(uow)
            Dim Missing As New List(Of String)
            For Each Detail As Model.Outgoing In Datasource.Outgoings
                Dim Oid As Long = Detail.Carpet.OID
                Dim Scan = (From s In Scans Where s.OID = Oid).FirstOrDefault
                If Object.Equals(Scan, Nothing) OrElse Scan.CheckOut = Nothing Then Missing.Add(Oid.ToString)
            Next
            If Missing.Count = 0 Then
                ShowMessageBox("Αντιστοίχιση", "Όλα τα είδη του παραστατικού έχουν εξέλθει", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ShowMessageBox("Αντιστοίχιση", $"Δεν έχουν εξέλθει:{vbNewLine}{String.Join(vbNewLine, Missing)}", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End Sub

        ''' <summary>
        ''' Signs a printed and numbered note through My Data and keeps the mark, UID and QR code
        ''' on it, with the exchange in MyDataLog.
        ''' </summary>
        Private Async Sub SendButton_Click(sender As Object, e As EventArgs)
            If Object.Equals(Editor.Datasource, Nothing) Then Exit Sub
            If Not InvoiceHelper.ItMustBeDigitallySigned(Datasource) Then
                ShowMessageBox("Ψηφιακή υπογραφή", "Το παραστατικό δεν είναι απαραίτητο να σημανθεί ψηφιακά", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If InvoiceHelper.MyDataHelper.Submitted(Datasource) Then
                ShowMessageBox("Ψηφιακή υπογραφή", "Το παραστατικό έχει ήδη διαβιβαστεί", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If Not Datasource.PRINTED OrElse Datasource.NUMBER <= 0 Then
                ShowMessageBox(SendDocumentMsgTitle, "Το παραστατικό δεν έχει εκτυπωθεί . Πατήστε το κουμπί εκτύπωση", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim Errors = InvoiceHelper.Errors.GetMyDataErrors(Datasource)
            If Errors.Count > 0 Then
                ShowMessageBox(SendDocumentMsgTitle, InvoiceHelper.Errors.ErrorsToString(Errors).TrimStart)
                Exit Sub
            End If

            Dim Splash = SplashScreenManager.ShowOverlayForm(Editor.FindForm)
            Try
                Dim Doc As Model.Delivery = Datasource
                Dim Data = Await SignatureHelper.SendInvoice(Doc)
                Dim Log As New Model.MyDataLog(Doc.Session) With {.Invoice = Doc, .Request = Data.Request, .Response = Data.Response, .Provider = Data.Provider.ToString.ToLower, .DemoSign = Data.Test, .Schema = Data.Schema}
                With Doc
                    .TaxMark = Data.Mark
                    .UID = Data.UID
                    .QRCode = Data.url
                End With
                Editor.BindingContext(Editor.Datasource).EndCurrentEdit()
                If uow.GetObjectsToSave.Count > 0 Then uow.CommitChanges()
                Editor.CurrencyManager.Refresh()
                SplashScreenManager.CloseOverlayForm(Splash)
                If Data.ErrorsCount > 0 Then ShowMessageBox(SendDocumentMsgTitle, Data.ErrorMessage, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Catch ex As Exception
                SplashScreenManager.CloseOverlayForm(Splash)
                ShowMessageBox(SendDocumentMsgTitle, ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Prints the note on its type's layout: once when the type has a fiscal code, otherwise
        ''' once for each copy its type names (once without a copy when it names none).
        ''' </summary>
        Private Sub PrintDocument()
            Editor.BindingContext(Editor.Datasource).EndCurrentEdit()
            Dim File As New IO.FileInfo(InvoiceHelper.Matching.ReportFile(TableName, Datasource.TYPE))
            If Datasource.TYPE.FiscalCode > 0 Then
                InvoicePrintHelper.Print(File, Datasource)
                Exit Sub
            End If
            Dim Copies = InvoiceHelper.Matching.Copies(TableName, Datasource.TYPE).Split(","c).Where(Function(c) c.Trim <> "").ToList
            If Copies.Count = 0 Then InvoicePrintHelper.Print(File, Datasource)
            For Each Copy As String In Copies
                InvoicePrintHelper.Print(File, Datasource, CType(CInt(Copy), Core.General.DocumentCopies))
            Next
        End Sub

#End Region

    End Class

End Namespace
