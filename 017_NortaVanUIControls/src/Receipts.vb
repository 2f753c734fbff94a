' Provides the receipts editor page. It builds an EditorPage over the Receipt class metadata and
' replaces the inherited button bar with a single search button. It also adds an action that
' removes one carpet line from a receipt. That action is offered only while the mouse is over a
' grid row, and it deletes the focused row after the user confirms.
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data
Imports NortaVan.Core

<ContainerType(ContainerRole.EditorPage, "uc_Receipts")>
Public Class Receipts
    Inherits EditorPage

    Public Sub New()
        ' The base editor is bound to the Receipt class info and the receipts data-entry page
        ' name.
        MyBase.New(Controler.dbHelper.ClassInfos(Data.Constants.ClassNames.Receipt), False, Data.Constants.DataEntryPageName._Receipts, False)
        Document = UiHelper.View.AddDocument("Παραλαβές", "uc_Receipts")
        ' Detaching the inherited click handler keeps the base editor's button logic from acting
        ' on the custom button set built below.
        RemoveHandler ButtonClick, AddressOf EditorPage_ButtonClick


        Buttons.Clear()
        Buttons.Add(New WindowsUIButton("Αναζήτηση", ButtonStyle.PushButton) With {.VisibleIndex = 0, .Image = Resources.Images.ButtonImages.Find})
        ' The delegate action pairs an availability check with the delete routine, and the bar
        ' hides once the action is clicked.
        Actions.Add(New DelegateAction(New Func(Of Boolean)(AddressOf canDeleteCarpetFunction), New Action(AddressOf DeleteCarpetActionFunction)) With {.Caption = "Διαγραφή χαλιού", .Type = ActionType.Navigation, .Edge = ActionEdge.Default, .Image = Resources.Images.ButtonImages.Delete, .Behavior = ActionBehavior.HideBarOnClick})

    End Sub
    Public Function canDeleteCarpetFunction() As Boolean
        Dim view As BandedGridView = DirectCast(DirectCast(Document, Views.BaseDocument).Control, uc_Receipts).BandedView
        Dim result As Boolean = False
        ' The screen mouse position is converted to grid client coordinates so the hit test
        ' reflects the grid's own layout.
        Dim pt As Point = view.GridControl.PointToClient(Control.MousePosition)
        Dim info As GridHitInfo = view.CalcHitInfo(pt)
        If info.InRow OrElse info.InRowCell Then
            result = True
        End If
        Return result
    End Function
    Public Sub DeleteCarpetActionFunction()

        Dim ctrl As BandedGridView = DirectCast(DirectCast(Document, Views.BaseDocument).Control, uc_Receipts).BandedView
        ' The focused row, not the one under the mouse, is the one deleted, so it is treated as an
        ' Incoming record.
        Dim row As Incoming = DirectCast(ctrl.GetRow(ctrl.FocusedRowHandle), Incoming)
        Dim strMessage As String = String.Format("Θέλετε να διαγράψετε το χαλί με κωδικό {0} από το δελτίο ?", row.Carpet.Code)
        If UiHelper.ShowMessageBox("Διαγραφή είδους από δελτίο", strMessage, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Try
                ' Grid redraw is suspended during the delete, and the Finally block always resumes
                ' it, even when Delete throws.
                ctrl.GridControl.BeginUpdate()
                row.Delete()
            Catch ex As Exception
                ' The inner exception's message is shown when there is one, because it usually
                ' carries the underlying data error.
                XtraMessageBox.Show(If(ex.InnerException IsNot Nothing, ex.InnerException.Message, ex.Message), "Διαγραφή είδους από δελτίο")
            Finally
                ctrl.GridControl.EndUpdate()
            End Try
        End If
    End Sub
    Private Sub Receipts_ButtonClick(sender As Object, e As ButtonEventArgs) Handles Me.ButtonClick

    End Sub
End Class
