' Builds the top-level statistics menu, with one tile per distinct table named by queries whose
' Format is 1. Each tile is captioned and illustrated from that table's class metadata and carries
' the class info. A click passes that info to one shared pg_StatsPerCategorie, which is created on
' first use and rebuilt for that table on every click. The Add action opens the editor on a fresh
' Query, and the editor callback reloads the tile list.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports NortaVan.Data.PersistentObjects
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Core.Resources.Images
Public Class pg_Stats_Categories
    Inherits TileContainer
    ''' <summary>
    ''' Backing field for StatsPerCategorie; one instance serves all category tiles.
    ''' </summary>
    Protected Friend _StatsPerCategorie As TileContainer
    Public Sub New()
        MyBase.New(UiHelper.Manager.Container)
        UiHelper.View.ContentContainers.Add(Me)
        InitializeTiles()
        MyBase.Subtitle = "Κατηγορίες στατιστικών"
        InitializeActions()
    End Sub

    ''' <summary>
    ''' Runs in the constructor and again after each add; Items is cleared first so a rebuild does
    ''' not duplicate tiles.
    ''' </summary>
    Protected Friend Sub InitializeTiles()
        MyBase.Items.Clear()
        ' Type holds the stored table name, a dotted class name, and Distinct keeps one tile per
        ' table even when several queries target it.
        For Each Type In (From qr As Query In New XPQuery(Of Query)(dbHelper.Session)
                          Where qr.Format = 1
                          Select qr.Table).Distinct().ToList
            Dim t As New Tile
            With t
                .Properties.ItemSize = TileItemSize.Wide
                .Elements.Add(New TileItemElement() With {.Text = TileCaption(Type)})
                .BackgroundImage = TileImage(Type)
                .Properties.BackgroundImageAlignment = TileItemContentAlignment.MiddleCenter
                .Enabled = True
                ' The tag stores the resolved class info, which the click handler hands to the
                ' next page as its ClassInfos.
                .Tag = GetInfo(Type)
            End With
            AddHandler t.Click, AddressOf Tile_Click
            MyBase.Items.Add(t)
        Next
    End Sub
    Private Sub Tile_Click(sender As Object, e As TileClickEventArgs)
        Dim clickedTile As Tile = e.Tile
        ' Wired once per tile; every tile shares the same pg_StatsPerCategorie target.
        If Equals(clickedTile.ActivationTarget, Nothing) Then
            clickedTile.ActivationTarget = StatsPerCategorie
            clickedTile.ActivationTarget.Parent = Me
        End If
        ' Order matters: ClassInfos must be set before InitializeTiles, which filters and titles
        ' the page by it.
        StatsPerCategorie.ClassInfos = e.Tile.Tag
        StatsPerCategorie.InitializeTiles()
    End Sub
    Private Function TileCaption(Type As String) As String
        Dim ci As Metadata.XPClassInfo = GetInfo(Type)
        Return BaseObjects.UIHelper.LocalizedSubTitle(ci.TableName, 1)
    End Function

    Private Function TileImage(Type As String) As Image
        Dim ci As Metadata.XPClassInfo = GetInfo(Type)
        Return ImageHelper.TableImage(ci.TableName)
    End Function
    ''' <summary>
    ''' Keeps only the segment after the last dot, so "A.B.Customer" becomes "Customer", and looks
    ''' that key up in dbHelper.ClassInfos; a name without dots is used whole.
    ''' </summary>
    Private Function GetInfo(Type As String) As Metadata.XPClassInfo
        Dim TypeParts As String() = Type.Split("."c)
        Return dbHelper.ClassInfos(TypeParts(TypeParts.Length - 1))
    End Function
    Protected Friend ReadOnly Property StatsPerCategorie As pg_StatsPerCategorie
        Get
            If Equals(_StatsPerCategorie, Nothing) Then
                _StatsPerCategorie = New pg_StatsPerCategorie
            End If
            Return _StatsPerCategorie
        End Get
    End Property
#Region "PageGroupMethods"
    Private Sub InitializeActions()
        Dim ac_Add As New DelegateAction(AddressOf canExecuteAddFunction, AddressOf AddActionFunction) With {.Caption = "Προσθήκη", .Type = ActionType.Navigation, .Edge = ActionEdge.Right, .Behavior = ActionBehavior.HideBarOnClick, .Image = ButtonImages.Add}
        MyBase.Actions.Add(ac_Add)
    End Sub
    Public Function canExecuteAddFunction() As Boolean
        Return Me.CheckedTiles.Count = 0
    End Function
    Public Sub AddActionFunction()
        ' Unlike the per-category page, this leaves the new Query's Table unset.
        Dim NewQuery As New Query(dbHelper.Session.BeginNestedUnitOfWork)
        UiHelper.Editors.ShowEditor(Me, NewQuery, AddressOf ApplyValue, Nothing, True, False, False, False)
    End Sub
    ''' <summary>
    ''' Ignores Row and rebuilds the tiles, so a query naming a new table produces a new category
    ''' tile.
    ''' </summary>
    Public Sub ApplyValue(ByRef Row As Object)

        InitializeTiles()
    End Sub

    Public Function canExecuteEditFunction() As Boolean
        ' Requires exactly one checked tile, so element 0 of CheckedTiles is that tile.
        Return Me.CheckedTiles.Count = 1
    End Function
    Public Sub EditActionFunction()
        Dim SelectedQuery As Query = Me.CheckedTiles.ElementAtOrDefault(0).Tag
        UiHelper.Editors.ShowEditor(Me, SelectedQuery, Nothing, Nothing, True, False, False, False)
    End Sub
#End Region
End Class
