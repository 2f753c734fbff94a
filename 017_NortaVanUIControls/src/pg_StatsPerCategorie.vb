' Shows a tile for each saved statistics query on one table, and opens a shared statistics page
' for the clicked query. The caller assigns ClassInfos and then calls InitializeTiles, because the
' constructor builds no tiles itself. A tile click hands that tile's Query to a single sg_Stats
' page, which is created lazily. Add and Edit open the shared editor on a new Query or on the
' checked one, and a completed add rebuilds the tiles.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports NortaVan.Data.PersistentObjects
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Core.Resources.Images
Public Class pg_StatsPerCategorie
    Inherits TileContainer
    ''' <summary>
    ''' Backing field for the sg_Stats property; it stays Nothing until the first tile click creates
    ''' it.
    ''' </summary>
    Protected Friend _sg_Stats As sg_Stats
    Protected Friend Property ClassInfos As DevExpress.Xpo.Metadata.XPClassInfo
    Public Sub New()
        MyBase.New(UiHelper.Manager.Container)
        UiHelper.View.ContentContainers.Add(Me)
        MyBase.Subtitle = "Στατιστικά ανά κατηγορία"
        MyBase.Properties.ItemCheckMode = TileItemCheckMode.Single
        InitializeActions()
    End Sub

    ''' <summary>
    ''' Rebuilds every tile from the database, so ClassInfos must already be set: both the subtitle
    ''' and the filter read it. Only queries whose Table equals the class's full name and whose
    ''' QueryTarget is 2 are listed, sorted by description.
    ''' </summary>
    Protected Friend Sub InitializeTiles()
        MyBase.Subtitle = $"Στατιστικά {ClassInfos.TableName}"
        MyBase.Items.Clear()
        For Each Row In (From qr As Query In New XPQuery(Of Query)(dbHelper.Session)
                         Where qr.Table = ClassInfos.FullName AndAlso qr.QueryTarget = 2
                         Select qr).OrderBy(Function(qr) qr.DESCRIPTION).Distinct.ToList
            Dim t As New Tile
            With t
                .Properties.ItemSize = TileItemSize.Wide
                .Elements.Add(New TileItemElement() With {.Text = Row.DESCRIPTION})
                .Properties.BackgroundImageAlignment = TileItemContentAlignment.MiddleCenter
                .Enabled = True
                ' The Query object rides on the tile, so clicks and Edit can recover it without
                ' another lookup.
                .Tag = Row
            End With
            AddHandler t.Click, AddressOf Tile_Click
            MyBase.Items.Add(t)
        Next
    End Sub
    Private Sub Tile_Click(sender As Object, e As TileClickEventArgs)
        Dim clickedTile As Tile = e.Tile
        ' The activation target is wired only once per tile, and every tile ends up pointing at
        ' the same sg_Stats instance.
        If Equals(clickedTile.ActivationTarget, Nothing) Then
            clickedTile.ActivationTarget = sg_Stats
            clickedTile.ActivationTarget.Parent = Me
        End If
        ' Reassigned on every click, because the shared page must show the query of whichever tile
        ' was clicked last.
        sg_Stats.Query = e.Tile.Tag
    End Sub
    Protected Friend ReadOnly Property sg_Stats As sg_Stats
        Get
            If Equals(_sg_Stats, Nothing) Then
                _sg_Stats = New sg_Stats
            End If
            Return _sg_Stats
        End Get
    End Property
#Region "PageGroupMethods"
    Private Sub InitializeActions()
        Dim ac_Add As New DelegateAction(AddressOf canExecuteAddFunction, AddressOf AddActionFunction) With {.Caption = "Προσθήκη", .Type = ActionType.Navigation, .Edge = ActionEdge.Right, .Behavior = ActionBehavior.HideBarOnClick, .Image = ButtonImages.Add}
        Dim ac_Edit As New DelegateAction(AddressOf canExecuteEditFunction, AddressOf EditActionFunction) With {.Caption = "Επεξεργασία", .Type = ActionType.Navigation, .Edge = ActionEdge.Right, .Behavior = ActionBehavior.HideBarOnClick, .Image = ButtonImages.Edit}
        MyBase.Actions.Add(ac_Add)
        MyBase.Actions.Add(ac_Edit)
    End Sub
    ''' <summary>
    ''' Add is offered only when nothing is checked; with single check mode at most one tile can be
    ''' checked.
    ''' </summary>
    Public Function canExecuteAddFunction() As Boolean
        Return Me.CheckedTiles.Count = 0
    End Function
    Public Sub AddActionFunction()
        ' The new Query lives in a nested unit of work and is pre-bound to the current table, so
        ' it later matches this page's filter.
        Dim NewQuery As New Query(dbHelper.Session.BeginNestedUnitOfWork) With {.Table = ClassInfos.FullName}
        UiHelper.Editors.ShowEditor(Me, NewQuery, AddressOf ApplyValue, Nothing, True, False, False, False)
    End Sub
    ''' <summary>
    ''' Callback handed to the editor when adding; it ignores Row and reloads the tile list so the
    ''' new query appears.
    ''' </summary>
    Public Sub ApplyValue(ByRef Row As Object)

        InitializeTiles()
    End Sub

    Public Function canExecuteEditFunction() As Boolean
        Return Me.CheckedTiles.Count = 1
    End Function
    Public Sub EditActionFunction()
        ' Edit is enabled only with exactly one checked tile, so element 0 is that tile and its
        ' Tag is the Query stored by InitializeTiles.
        Dim SelectedQuery As Query = Me.CheckedTiles.ElementAtOrDefault(0).Tag
        UiHelper.Editors.ShowEditor(Me, SelectedQuery, Nothing, Nothing, True, False, False, False)
    End Sub
#End Region
End Class
