' Shows a tile container listing every saved report query, one tile per query, grouped by the
' query's table. The constructor builds the tiles and adds a right-edge navigation action that
' rebuilds them. Each tile's Tag carries its query. The click handler reads that query back and
' attaches a report page as the tile's activation target.
Imports NortaVan.Data.Controler

Public Class dx_tc_Reports
Inherits NortaVan.UI.BaseObjects.oTileContainer
Public Sub New()
    MyBase.New()
    UiHelper.View.ContentContainers.Add(Me)

    Properties.Padding = New Padding(10)

    Subtitle = "Αναφορές"

    InitializeTiles()
    Properties.ItemSize = dbHelper.Defaults.CurrentDevice.UI_TileSize
    Properties.ShowGroupText = DevExpress.Utils.DefaultBoolean.True

    ' The action always reports itself executable, and clicking it rebuilds the tiles from the
    ' database.
    Dim action As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction(AddressOf canExecuteSizeFunction, AddressOf IncreaseTileSizeFunction)
    With action
        .Type = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionType.Navigation
        .Edge = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionEdge.Right
        .Behavior = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionBehavior.HideBarOnClick Or DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionBehavior.UpdateBarOnClick
        .Image = NortaVan.Core.Resources.Images.ButtonImages.Refresh
    End With
    Actions.Add(action)

End Sub
Public Function canExecuteSizeFunction() As Boolean
    Return True
End Function
Public Sub IncreaseTileSizeFunction()
    InitializeTiles()
End Sub
Private Sub InitializeTiles()
    ' Clearing first keeps a rebuild from duplicating tiles.
    Items.Clear()

    ' Only queries whose target is Reports are loaded, ordered by SORT, through a new unit of work
    ' on each rebuild.
    For Each qr In (From q In New DevExpress.Xpo.XPQuery(Of NortaVan.Data.PersistentObjects.Model.Query)(dbHelper.NewUnitOfWork) Where q.QueryTarget = NortaVan.Core.General.QueryTarget.Reports Select q).OrderBy(Function(s) s.SORT).ToList
        Dim tile = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile()
        Dim itmp = qr.Table.Replace("NortaVan.Data.PersistentObjects.Model.", "")
        ' The namespace prefix is stripped and "s" appended, so a Table of
        ' "NortaVan.Data.PersistentObjects.Model.Invoice" gives "Invoices" before localization.
        tile.Group = NortaVan.UI.BaseObjects.UIHelper.LocalizedSubTitle($"{itmp}s", 1)
        Dim el As New DevExpress.XtraEditors.TileItemElement()
        With el
            .Text = qr.DESCRIPTION
        End With
        With tile
            .Elements.Add(el)
            ' The click handler depends on this tag holding the Query.
            .Tag = qr
        End With
        Items.Add(tile)
    Next


End Sub

Private Sub dx_tc_Reports_Click(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs) Handles Me.Click
    Dim obj As Data.PersistentObjects.Model.Query = Nothing

    Dim ti = (DirectCast(e.Tile, DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile))
    ' The tile's Tag must hold a Query, as set in InitializeTiles.
    obj = DirectCast(ti.Tag, NortaVan.Data.PersistentObjects.Model.Query)
    ' A new report page is built on every click and becomes the tile's activation target.
    Dim pg As New pg_Reports With {.Parent = Me}
    pg.Assign(obj)
    pg.Subtitle = $"Αναφορές : {obj.DESCRIPTION}"
    ti.ActivationTarget = pg

    ti = Nothing
End Sub

End Class
