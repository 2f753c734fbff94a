' Takes over double-click handling on a contract index grid so that a double-click opens an editor
' instead of the page's default action. A click on the accepter name cell opens the accepter's own
' record, while a click elsewhere in a row opens the focused contract by its class info and key.
' When either editor finishes, its callback brings the index page back to the front.
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports NortaVan.Core.General
Imports NortaVan.UI.BaseObjects

Namespace Helpers.Indexes
<oIndexHelperInfos(GetType(Data.PersistentObjects.Model.Contract))> _
Public Class Contracts
    Inherits IndexHelper

    Public Sub New(ByVal Index As oIndex)
        MyBase.New(Index)

        If TypeOf (Index.Page) Is IndexPage Then
            With CType(Index.Page, IndexPage)
                ' Detaching the page's handler first keeps a double-click from running both the
                ' default action and this one.
                RemoveHandler Index.GridControl.DoubleClick, AddressOf .IndexGrid_DoubleClick
                AddHandler Index.GridControl.DoubleClick, AddressOf Me.IndexGrid_DoubleClick
            End With
        End If
    End Sub

    Public Sub IndexGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.GridControl).MainView
        ' DoubleClick carries no position, so the cursor is mapped into grid client coordinates to
        ' find the clicked cell.
        Dim Point As System.Drawing.Point = View.GridControl.PointToClient(Control.MousePosition)
        Dim HitInfo As GridHitInfo = View.CalcHitInfo(Point)


        If HitInfo.InDataRow AndAlso HitInfo.InRowCell AndAlso HitInfo.Column.FieldName = "ACCEPTER.FullName" Then

            Dim rw As Data.PersistentObjects.Model.Contract = View.GetFocusedRow
            Dim oid As Guid = CType(rw.ACCEPTER, Data.BaseObjects.Model.GuidBase).OID
            UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, rw.ACCEPTER, Nothing, Nothing, New EditorPage.DoAfter(AddressOf RefreshValue), Nothing, True, False)


        Else

            If HitInfo.InRow OrElse HitInfo.InRowCell Then

                If Equals(View.GetFocusedRow, Nothing) = False Then

                    Dim rw As Data.PersistentObjects.Model.Contract = View.GetFocusedRow
                    UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, rw.ClassInfo, rw.OID, New EditorPage.DoAfter(AddressOf RefreshValue), Nothing, False, True, False, False)

                End If

            End If

        End If


    End Sub

    Public Sub RefreshValue(ByRef Row As Object)
        UiHelper.View.ActivateContainer(Index.Page)
    End Sub
End Class
End Namespace
