' Drives a bulk-print grid of documents. A double-click on a row prints its document, opens its
' customer in an editor, or opens the document itself in an editor, depending on the cell clicked.
' Printing a receipt that is already printed or numbered offers its stored PDF, or else reprints
' it from its report layout. A receipt printed for the first time is validated, numbered from its
' series record, committed, and then printed once per configured copy. After an editor closes,
' RefreshValue reloads the matching grid item and returns to the parent container.
Imports System.IO
Imports System.Linq
Imports System.Collections.Generic
Imports System.Reflection.MethodBase
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports NortaVan
Imports NortaVan.Utils
Imports NortaVan.Utils.Viva
Imports NortaVan.Data
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.PersistentObjects.General
Imports NortaVan.Data.RalvoRix
Imports NortaVan.Core.General
Imports NortaVan.UI
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.BaseObjects.Columns
Imports NortaVan.UI.Controls.Helpers
Imports NortaVan.Data.Siore
Imports NortaVan.Data.UltraMobile
Imports NortaVan.Core.General.Exceptions


Partial Public Class uc_BulkPrint
    Inherits oXtraUserControl

    Private Sub dx_views_main_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles dx_views_main.RowClick
        ' Only double clicks act; the click count is read by casting the row-click arguments to
        ' MouseEventArgs.
        If CType(e, System.Windows.Forms.MouseEventArgs).Clicks = 2 Then
            Dim row As Object = CType(dx_views_main, ColumnView).GetRow(e.RowHandle)
            Dim clInfo As XPClassInfo = row.document.ClassInfo
            ' The Printed column is tested first so a double-click there prints rather than opens
            ' an editor; the last ElseIf catches any other data cell.
            If e.HitInfo.InDataRow AndAlso e.HitInfo.InRowCell AndAlso e.HitInfo.Column.Name = "dx_col_Printed" Then
                Dim i = row.Document
                ' The branch is chosen by full persistent class name, so other document classes in
                ' this column do nothing.
                Select Case i.ClassInfo.FullName
                    Case "NortaVan.Data.PersistentObjects.Model.Receipt"
                        Me.PrintReceipt(i.OID)
                        ' The document is reloaded after printing so the grid shows the PRINTED
                        ' and NUMBER values, which the print routine commits through its own unit
                        ' of work.
                        DirectCast(i, Receipt).Reload()
                        Me.dx_views_main.RefreshRow(e.RowHandle)
                    Case "NortaVan.Data.PersistentObjects.Model.Delivery"
                        Me.PrintDeliveryNew(i.OID)
                        DirectCast(i, Delivery).Reload()
                        Me.dx_views_main.RefreshRow(e.RowHandle)
                End Select
            ElseIf e.HitInfo.InDataRow AndAlso e.HitInfo.InRowCell AndAlso e.HitInfo.Column.Name = "dx_col_Customer" Then
                Dim OID As Guid = row.Document.Accepter.OID
                ' Opens the customer object in an editor, with RefreshValue as the callback once
                ' editing ends.
                UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, row.Document.Accepter, Nothing, Nothing, AddressOf Me.RefreshValue, Nothing, True, False)
            ElseIf e.HitInfo.InDataRow Then
                Dim OID As Guid = row.Document.OID
                ' Opens the document itself, passing the receipt editor page and record editor
                ' types.
                UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, row.Document, GetType(Helpers.EditorPageHelpers.Receipts), GetType(RecordEditors.Receipt), AddressOf Me.RefreshValue, Nothing, True, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Finds the grid item whose document OID equals the edited object's OID and reloads it. If no
    ''' item matches, only the container switch happens.
    ''' </summary>
    Public Sub RefreshValue(ByRef Row As Object)
        Dim OID As Object = Row.OID
        ' A linear search over Me.Data; each document is cast to Receipt to read its OID.
        Dim row1 As AppDocs = (From r As AppDocs In Me.Data Where CType(r.Document, Receipt).OID = OID).FirstOrDefault
        If Not Object.Equals(row1, Nothing) Then
            row1.Reload()
            With dx_views_main
                ' IndexOf gives the position in the data list, and GetRowHandle turns it into the
                ' handle the grid view uses for that item.
                .RefreshRow(.GetRowHandle(Me.Data.IndexOf(row1)))
            End With
        End If
        ' Runs whether or not a match was found, leaving the editor for its parent container.
        UiHelper.View.ActivateContainer(UiHelper.View.ActiveContentContainer.Parent)
    End Sub

    Private Sub PrintReceipt(ByVal OID As Guid)
        ' The receipt is loaded in a fresh unit of work, so the commits below touch only this
        ' receipt and the series record read through its session.
        Dim row As Receipt = NortaVan.Data.Controler.dbHelper.NewUnitOfWork.GetObjectByKey(GetType(Receipt), OID)
        Dim title As String = "Εκτύπωση παραστατικού"
        Dim tfn As String = row.ClassInfo.FullName
        Dim d As IContentContainer = UiHelper.View.ActiveContentContainer
        ' A receipt counts as printed if its flag is set or it already has a number above zero.
        ' Either case avoids assigning a new number.
        If CType(row, Invoice).PRINTED OrElse CType(row, Invoice).NUMBER > 0 Then
            Dim r As DialogResult = UiHelper.ShowMessageBox(title, $"Το παραστατικό έχει ήδη εκτυπωθεί{Chr(10)}Θέλετε να ανοίξετε το αποθηκευμένο αρχείο ? ", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If r = Windows.Forms.DialogResult.Yes Then
                ' The saved PDF content is looked up by the receipt's own OID.
                Dim v As Byte() = (From c As SavedDoc In New XPQuery(Of SavedDoc)(Me.uow) Where c.OID = CType(row, Receipt).OID Select c.Content).FirstOrDefault
                If Not Object.Equals(v, Nothing) Then
                    UiHelper.ShowPdfViewer(DirectCast(d, BaseContentContainer), v)
                Else
                    Dim dt As DocsPerSerie = Nothing
                    ' A reprint needs a series record for the receipt's type and series. The
                    ' layout checks then run in order: a file is configured, it exists on disk,
                    ' and the document printer is valid.
                    dt = (From o As DocsPerSerie In New XPQuery(Of DocsPerSerie)(Me.uow) Where o.Type.OID = CType(row, Receipt).TYPE.OID AndAlso o.Serie.OID = CType(row, Receipt).SERIE.OID).FirstOrDefault
                    If Object.Equals(dt, Nothing) Then
                        UiHelper.ShowMessageBox(title, "Δεν έχει γίνει αντιστοίχιση παραστατικού", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Else
                        If Object.Equals(InvoiceHelper.Matching.ReportFile(tfn, CType(row, Receipt).TYPE), Nothing) Then
                            UiHelper.ShowMessageBox("Εκτύπωση παραστατικού", "Δεν έχετε ορίσει αρχείο εκτύπωσης", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ElseIf Not New FileInfo(InvoiceHelper.Matching.ReportFile(tfn, CType(row, Receipt).TYPE)).Exists Then
                            UiHelper.ShowMessageBox("Εκτύπωση παραστατικού", "Δεν βρέθηκε το αρχείο εκτύπωσης", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ElseIf Not UiHelper.DeviceSettings.IsPrinterValid(UiHelper.DeviceSettings.DocumentPrinter) Then
                            UiHelper.ShowMessageBox("Εκτύπωση παραστατικού", "Ο εκτυπωτής παραστατικών δεν είναι υπαρκτός", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else
                            Dim file As New FileInfo(InvoiceHelper.Matching.ReportFile(tfn, CType(row, Receipt).TYPE))
                            Dim l As New List(Of Receipt) From {row}
                            Dim rp As New XtraReport
                            With rp
                                .LoadLayout(file.FullName)
                                .DataSource = l
                                .PrinterName = UiHelper.DeviceSettings.DocumentPrinter
                                ' Copy value 0 is passed as the DocumentCopies label.
                                AddReceiptParameters(rp, row, 0)
                                ' Prints straight to the configured document printer, with no
                                ' status dialog or margin warning.
                                Using pt As New ReportPrintTool(rp, False)
                                    .ShowPrintStatusDialog = False : .ShowPrintMarginsWarning = False
                                    .Print()
                                End Using
                            End With
                        End If
                    End If
                End If
            End If
        Else
            ' Any validation error ends the first print quietly, before anything is numbered or
            ' committed.
            Dim errs As List(Of InvoiceValidationException) = InvoiceHelper.Errors.GetErrors(row, False)
            If errs.Count > 0 Then
                Return
            End If
            ' The series record is read in the receipt's own session. If none matches, dt is
            ' Nothing and reading LastNumber throws, which the Catch shows as a message.
            Dim dt As DocsPerSerie = (From o As DocsPerSerie In New XPQuery(Of DocsPerSerie)(CType(row, Invoice).Session) Where o.Type.OID = CType(row, Receipt).TYPE.OID AndAlso o.Serie.OID = CType(row, Receipt).SERIE.OID).FirstOrDefault
            Try
                Me.Cursor = Cursors.WaitCursor
                Dim file As FileInfo
                With row
                    .PUBLISHED = Date.Today
                    ' Example: with LastNumber 41, the receipt gets number 42, and the series
                    ' record then stores 42 along with the receipt's PUBLISHED date.
                    .NUMBER = dt.LastNumber + 1
                    .PRINTED = True
                    DirectCast(.Session, oUnitOfWork).CommitChanges()
                End With

                With dt
                    .LastDate = row.PUBLISHED
                    .LastNumber = row.NUMBER
                    DirectCast(.Session, oUnitOfWork).CommitChanges()
                End With

                file = New FileInfo(InvoiceHelper.Matching.ReportFile(tfn, row.TYPE))
                ' A fiscal type (FiscalCode above 0) prints one original. Any other type prints
                ' each entry of the comma-separated Copies setting; for example, "0,1" prints two
                ' copies, each entry converted to Short.
                If CType(row, Invoice).TYPE.FiscalCode > 0 Then
                    Me.PrintR(file, row, NortaVan.Core.General.DocumentCopies.Original)
                Else
                    For Each cp In InvoiceHelper.Matching.Copies(tfn, row.TYPE).Split(",")
                        Me.PrintR(file, row, CType(cp, Short))
                    Next
                End If
            Catch oerr As Exception
                ' The error is shown whether it came from numbering or printing; the Finally
                ' restores the cursor in both cases.
                UiHelper.ShowMessageBox("Εκτύπωση παραστατικού", oerr.Message)
            Finally
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The actual printing is handed to InvoicePrintHelper.Print, with the layout file, the receipt
    ''' and the copy.
    ''' </summary>
    Private Sub PrintR(ByVal file As FileInfo, Row As Receipt, Copy As NortaVan.Core.General.DocumentCopies)
        Dim rp As New XtraReport
        Dim lst As New List(Of Receipt) From {Row}
        With rp
            .LoadLayout(file.FullName)
            InvoicePrintHelper.Print(file, Row, DirectCast(Copy, NortaVan.Core.General.DocumentCopies))
        End With
    End Sub

    ''' <summary>
    ''' For non-fiscal types (FiscalCode 0), sets a hidden string parameter "CopyValue" to the
    ''' resource text for the copy; fiscal types get no parameter. It always returns True.
    ''' </summary>
    Private Function AddReceiptParameters(ByVal Report As XtraReport, ByVal Data As Receipt, ByVal Copy As NortaVan.Core.General.DocumentCopies) As Boolean
        Dim rm As System.Resources.ResourceManager
        Dim cNames As String = "NortaVan.Core.Resources.DocumentCopies"
        rm = Nothing
        If CType(Data, Invoice).TYPE.FiscalCode = 0 Then
            Try
                ' If creating the resource manager fails, the error is swallowed and the parameter
                ' step is skipped.
                rm = New System.Resources.ResourceManager(cNames, UiHelper.Resources.ResourceAssembly)
            Catch ex As Exception
            End Try
            If Not Object.Equals(rm, Nothing) Then
                ' The resource key is the enum member name of the copy, such as Original.
                Dim copyStr As String = UiHelper.Resources.GetResourceText(rm, Copy.ToString, -1)
                ' The parameter is added only when the layout lacks it, so a layout that defines
                ' CopyValue keeps its own definition and only receives the value.
                If Object.Equals(Report.Parameters.Item("CopyValue"), Nothing) Then Report.Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter With {.Name = "CopyValue", .Type = GetType(String), .Visible = False})
                Report.Parameters("CopyValue").Value = copyStr
            End If
        End If
        Return True
    End Function
End Class
