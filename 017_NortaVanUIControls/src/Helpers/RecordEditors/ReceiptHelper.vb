' Handles the receipt editor's grid actions on rows of Incoming items, each wrapping a Carpet
' whose CarpetDetails are Task records. Quality, unit and size menu handlers change every selected
' row's carpet and re-price its tasks through ServiceInfos against the receipt's Pricelist. A
' price or calculation error on one task is reported and the loop moves on, while any other error
' drops the whole unit of work and reloads the view. The other handlers open a flyout task editor,
' recalculate rows when the discount is validated, open the carpet editor on double click and
' lazily build a quick-entry flyout; all of them share BandedView, Editor and Datasource.
#Region "Imports"

Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraVerticalGrid.Events
Imports System.Linq
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.BaseObjects.Extensions
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.BaseObjects.BaseControls
Imports NortaVan.UI.BaseObjects.helpers

#End Region


Namespace Helpers.RecordEditors

Partial Public Class Receipt

    Inherits RecordEditorHelper

#Region "Private Methods"

#Region "ContextMenu Methods"
    ''' <summary>
    ''' Takes the Quality from the clicked menu item's Tag and applies it per selected cell, so a
    ''' row with two selected cells is updated and recalculated twice.
    ''' </summary>
    Private Sub OnQualityClick(ByVal sender As Object, ByVal e As EventArgs)

        Try
            ' The Finally block restores the default cursor whether the loop finishes or fails.
            Editor.FindForm.Cursor = Cursors.WaitCursor
            Dim Cells() = BandedView.GetSelectedCells()
            For Each cell As GridCell In Cells

                Dim q As Quality = CType(sender, DXMenuItem).Tag
                Dim Incoming As Incoming = BandedView.GetRow(cell.RowHandle)
                Dim Carpet = Incoming.Carpet
                Carpet.Quality = q
                ' Each task is wrapped in its own Try, so a missing price or failed calculation
                ' shows a message for that task and the rest of the carpet's tasks are still
                ' calculated.
                For Each tsk In Carpet.CarpetDetails
                    Try
                        Dim serviceInfos As ServiceInfos
                        serviceInfos = New ServiceInfos(tsk, Datasource.Pricelist)
                        serviceInfos.Calculate(False, ServiceInfos.UpdateOption.All, Nothing, False)
                    Catch exPr As Exceptions.PriceNotFoundExeption
                        UiHelper.ShowMessageBox("Εύρεση τιμής", exPr.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Catch ex As Exceptions.TaskCalculationExeption
                        UiHelper.ShowMessageBox("Υπολογισμός αξίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    End Try
                Next
                ' Redraws the row so the recalculated task values show without reloading the whole
                ' view.
                BandedView.RefreshRow(cell.RowHandle)
            Next
        Catch ex As Exception
            UiHelper.ShowMessageBox("Ενημέρωση ποιοτήτων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            ' Any other exception ends the batch: changes pending in the session, including rows
            ' already changed earlier in the loop, are dropped and the grid reloads from the data.
            CType(Editor.Datasource.session, oUnitOfWork).DropChanges()
            BandedView.RefreshData()
        Finally
            Editor.FindForm.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the quality and size handlers, each cell has its own Try, so an error on one row
    ''' shows a message and the next selected row is still processed.
    ''' </summary>
    Private Sub OnUnitClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Editor.FindForm.Cursor = Cursors.WaitCursor
            Dim Cells() = BandedView.GetSelectedCells()
            For Each cell As GridCell In Cells
                Try
                    Dim u As Units = CType(sender, DXMenuItem).Tag
                    Dim Incoming As Incoming = BandedView.GetRow(cell.RowHandle)
                    Dim Carpet As Data.PersistentObjects.Model.Carpet = Incoming.Carpet
                    ' When Item returns True for this row handle, the row is skipped entirely and
                    ' not refreshed.
                    If Me.Item(cell.RowHandle) = True Then
                        Exit Try
                    End If
                    ' Tasks are visited in ServiceType order rather than their stored order.
                    For Each tsk In From x As Task In Carpet.CarpetDetails Order By x.Service.ServiceType
                        ' Tasks whose Service has an empty OID are skipped.
                        If tsk.Service.OID = Guid.Empty Then
                            Continue For
                        End If
                        ' The unit is matched as its integer value padded to two digits, e.g. a
                        ' unit whose value is 3 is looked up as "03" and one of 12 as "12".
                        If tsk.Service.AllowedUnits.Contains(CInt(u).ToString.PadLeft(2, "0"c)) Then

                            ' A task already on the chosen unit is left alone and not
                            ' recalculated.
                            If tsk.Unit = u Then
                                Continue For
                            End If
                            ' Only Cleaning tasks take the new unit; other task types that allow
                            ' it keep their unit but are still recalculated below.
                            If tsk.Service.ServiceType = ServiceTypes.Cleaning Then
                                tsk.Unit = u
                            End If
                            Try
                                Dim serviceInfos As ServiceInfos
                                serviceInfos = New ServiceInfos(tsk, Datasource.Pricelist)
                                serviceInfos.Calculate(False, ServiceInfos.UpdateOption.All, Nothing, False)
                            Catch exPr As Exceptions.PriceNotFoundExeption
                                UiHelper.ShowMessageBox("Εύρεση τιμής", exPr.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                            Catch ex As Exceptions.TaskCalculationExeption
                                UiHelper.ShowMessageBox("Υπολογισμός αξίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                            End Try

                        End If
                    Next
                    BandedView.RefreshRow(cell.RowHandle)
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Ενημέρωση κατηγοριών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                End Try
            Next
        Catch ex As Exception
            UiHelper.ShowMessageBox("Ενημέρωση κατηγοριών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            CType(Editor.Datasource.session, oUnitOfWork).DropChanges()
            BandedView.RefreshData()
        Finally
            Editor.FindForm.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the quality handler, but the menu item's Tag is a Size written to the carpet.
    ''' </summary>
    Private Sub OnSizeClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Editor.FindForm.Cursor = Cursors.WaitCursor
            Dim Cells() = BandedView.GetSelectedCells()
            For Each cell As GridCell In Cells

                Dim s As Size = CType(sender, DXMenuItem).Tag
                Dim Incoming As Incoming = BandedView.GetRow(cell.RowHandle)
                Dim Carpet = Incoming.Carpet
                Carpet.Size = s
                For Each tsk In Carpet.CarpetDetails
                    Try
                        Dim serviceInfos As ServiceInfos
                        serviceInfos = New ServiceInfos(tsk, Datasource.Pricelist)
                        serviceInfos.Calculate(False, ServiceInfos.UpdateOption.All, Nothing, False)
                    Catch exPr As Exceptions.PriceNotFoundExeption
                        UiHelper.ShowMessageBox("Εύρεση τιμής", exPr.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Catch ex As Exceptions.TaskCalculationExeption
                        UiHelper.ShowMessageBox("Υπολογισμός αξίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    End Try
                Next
                BandedView.RefreshRow(cell.RowHandle)
            Next
        Catch ex As Exception
            UiHelper.ShowMessageBox("Ενημέρωση μεγεθών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            CType(Editor.Datasource.session, oUnitOfWork).DropChanges()
            BandedView.RefreshData()
        Finally
            Editor.FindForm.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub OnCleaningClick(ByVal sender As Object, ByVal e As EventArgs)

        If TypeOf CType(sender, DXMenuItem).Tag Is Boolean Then

        ElseIf TypeOf CType(sender, DXMenuItem).Tag Is Task Then
            Dim actTask = New Docking2010.Views.WindowsUI.FlyoutAction With {.Caption = "Μεταβολή εργασίας"}
            actTask.Commands.Add(Docking2010.Views.WindowsUI.FlyoutCommand.OK)
            actTask.Commands.Add(Docking2010.Views.WindowsUI.FlyoutCommand.Cancel)

            ' The task editor's layout is loaded from a folder under the application's startup
            ' path.
            Dim layoutTask As String = $"{Application.StartupPath}\Layouts\EditorPage\EditTask\Landscape\"
            Dim TaskEditor As New oRecordEditor(Data.Controler.dbHelper.ClassInfos("Task"), layoutTask, False) With {.Name = "ChangeTask", .Height = 450}
            TaskEditor.LayoutControl.AllowCustomization = True

            Dim actChangeTask As New Docking2010.Customization.FlyoutDialog(Application.OpenForms(0), actTask, TaskEditor)

            ' On Cancel the editor's changes are reverted first; in every case closing is blocked
            ' while ValidateEditor returns True, so the dialog stays open until the editor passes
            ' validation.
            AddHandler CType(actChangeTask, Form).Closing, Sub(s2, e2)
                                                               If CType(actChangeTask, Form).DialogResult = DialogResult.Cancel Then
                                                                   TaskEditor.CancelChanges()
                                                               End If
                                                               e2.Cancel = TaskEditor.ValidateEditor(Docking2010.Views.WindowsUI.FlyoutCommand.OK)
                                                           End Sub

            Dim newTask As Docking2010.Customization.FlyoutDialog = actChangeTask
            ' The task must be bound to the editor before ShowDialog so the flyout opens on that
            ' record.
            TaskEditor.AssignDataSource(CType(sender, DXMenuItem).Tag, Nothing)
            ' Only an OK result refreshes the focused row; a cancelled edit leaves the grid
            ' untouched.
            If newTask.ShowDialog() = DialogResult.OK Then
                BandedView.RefreshRow(BandedView.FocusedRowHandle)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looked up by name in the layout control on every access rather than cached.
    ''' </summary>
    Private ReadOnly Property te_Discount As oTextEdit
        Get
            Return Editor.LayoutControl.Controls("Receipts_Discount")
        End Get
    End Property
    ''' <summary>
    ''' Calls on sender are late-bound; validation is forced only while the sender reports an active
    ''' editor.
    ''' </summary>
    Private Sub te_Discount_EditValueChanged(sender As Object, e As EventArgs)
        If sender.isEditorActive Then
            sender.doValidate()
        End If
    End Sub
    Private Sub te_Discount_Validated(sender As Object, e As EventArgs)
        ' A printed receipt is never recalculated; otherwise all rows are re-priced with the
        ' selected pricelist.
        If Datasource.PRINTED Then Exit Sub
        If Not Object.Equals(Datasource, Nothing) Then
            CalculateRows(gle_Pricelist)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Hit-tests the current mouse position; only a hit on a row or row cell inside a band not
    ''' listed in ExcludedFromDoubleClick opens the focused row's carpet in its editor.
    ''' </summary>
    Public Sub Documents_DoubleClick(sender As Object, e As EventArgs)
        Dim View As GridView
        View = sender
        Dim pt As Point = View.GridControl.PointToClient(Control.MousePosition)
        Dim info As BandedGridHitInfo = View.CalcHitInfo(pt)
        If info.InRow OrElse info.InRowCell Then
            If Not Object.Equals(info.Band, Nothing) AndAlso Not ExcludedFromDoubleClick.Contains(info.Band.Name) Then
                If Not Object.Equals(View.GetFocusedRow(), Nothing) Then
                    Dim Carpet
                    Carpet = CType(View.GetFocusedRow(), Incoming).Carpet
                    ' RefreshValue and CancelChanges are passed as the editor's save and cancel
                    ' callbacks.
                    UiHelper.Editors.ShowEditor(Editor.EditorPage, Carpet, AddressOf RefreshValue, AddressOf CancelChanges, True, False, False, False)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Both callbacks only bring the receipt editor page back to the front; the grid is not
    ''' refreshed here.
    ''' </summary>
    Public Sub RefreshValue(ByRef Row As Object)
        UiHelper.View.ActivateContainer(Editor.EditorPage)
    End Sub
    Public Sub CancelChanges(ByRef Row As Object)
        UiHelper.View.ActivateContainer(Editor.EditorPage)
    End Sub
    ''' <summary>
    ''' Built once on first access with the first open form as owner and cached in _AddCarpets, so
    ''' later calls reuse the same dialog and quick-entry control.
    ''' </summary>
    Protected Friend ReadOnly Property AddCarpets As Docking2010.Customization.FlyoutDialog
        Get
            If Object.Equals(_AddCarpets, Nothing) Then
                Dim actUpdate = New Docking2010.Views.WindowsUI.FlyoutAction With {.Caption = "Επιλογή ειδών"}
                Dim ctlQuickEntry As New uc_QuickEntry() With {.Padding = New Padding(20), .Height = 600, .Width = 500}
                _AddCarpets = New Docking2010.Customization.FlyoutDialog(Application.OpenForms(0), actUpdate, ctlQuickEntry)
            End If
            Return _AddCarpets
        End Get
    End Property

#End Region

End Class

End Namespace
