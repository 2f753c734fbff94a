' Opens a message in an editor when a row of the index grid is double-clicked. The constructor
' detaches the index's own event handlers and attaches this class's double-click handler.
' RefreshValue and CancelChanges are the editor's callbacks when it closes, and both reactivate
' the index page.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Data.Controler
Imports NortaVan.UI.BaseObjects
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraTab
Imports NortaVan.Data.PersistentObjects.Model

Namespace Helpers.Indexes

<oIndexHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.Message))>
Public Class Message
    Inherits IndexHelper

    Public Sub New(ByVal Index As oIndex)
        MyBase.New(Index)

        If TypeOf Index.Page Is IndexPage Then
            Dim Page As IndexPage = Index.Page

            ' Called before the handler is attached, so the grid's double-click reaches only this
            ' class's handler.
            Index.RemoveEvents()
            AddHandler Index.gridControl.DoubleClick, AddressOf IndexGrid_DoubleClick
        End If
    End Sub

    Public Sub IndexGrid_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim GridView As GridView = CType(sender, GridControl).MainView
        ' Converts the screen mouse position to grid client coordinates, because CalcHitInfo works
        ' in the grid's own coordinates.
        Dim pt As Point = CType(GridView.GridControl, Control).PointToClient(Control.MousePosition)
        Dim info As GridHitInfo = GridView.CalcHitInfo(pt)

        ' Double-clicks on headers or empty space are ignored; only a row or a row cell opens the
        ' focused message in the editor.
        If info.InRow OrElse info.InRowCell Then
            UiHelper.Editors.ShowEditor(Index.Page, GridView.GetFocusedRow, AddressOf RefreshValue, AddressOf CancelChanges, False, False, True, False)
        End If

    End Sub

    Sub RefreshValue(ByRef Row As Object)
        UiHelper.View.ActivateContainer(Index.Page)
    End Sub

    ''' <summary>
    ''' Returns keyboard focus to the grid before showing the index page again.
    ''' </summary>
    Sub CancelChanges(ByRef Row As Object)
        DirectCast(View.GridControl, Control).Focus()
        UiHelper.View.ActivateContainer(Index.Page)
    End Sub

End Class

End Namespace
