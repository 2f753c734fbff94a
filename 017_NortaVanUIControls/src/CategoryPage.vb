' Shows one category of a receipt as a tile page. It has tiles for the sizes and qualities the
' category allows, followed by a group of the receipt's incoming items already in that category.
' The full constructor styles the container, sets a subtitle that includes the category
' description, adds a single SizeAdd button and then calls Initialize. The button opens an editor
' on the category. When the editor calls back through RefreshValue, the tiles are rebuilt from the
' edited lists, while CancelChanges leaves them as they were.
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Data.PersistentObjects

Public Class CategoryPage
    Inherits TileContainer
    Private Receipt As Model.Receipt
    Private Field As Model.Categorie

    ''' <summary>
    ''' Leaves Receipt and Field unset and adds no buttons or tiles.
    ''' </summary>
    Public Sub New()

        MyBase.New(UiHelper.Manager.Container)
    End Sub

    ''' <summary>
    ''' Caption and image are looked up in the resource files by the enum member's name, and Tag
    ''' keeps the enum value itself.
    ''' </summary>
    Private Sub InitializeButtons()
        Dim Buttons() As Core.General.Buttons
        Buttons = {Core.General.Buttons.SizeAdd}
        For Each item In Buttons
            Dim aButton As New DevExpress.XtraBars.Docking2010.WindowsUIButton
            With aButton
                .Caption = Core.Resources.Captions.Buttons.ResourceManager.GetString(item.ToString)
                .Image = Core.Resources.Images.ButtonImages.ResourceManager.GetObject(item.ToString)
                .Tag = item
                .ImageLocation = ImageLocation.AboveText
            End With
            Me.Buttons.Add(aButton)
        Next
    End Sub
    Public Sub New(ByVal Row As Model.Receipt, ByVal Field As Model.Categorie)

        MyBase.New(UiHelper.Manager.Container)
        Me.Receipt = Row
        Me.Field = Field
        Me.Properties.Padding = New System.Windows.Forms.Padding(10)
        Me.Properties.ShowGroupText = DevExpress.Utils.DefaultBoolean.False
        Me.Properties.ShowText = DevExpress.Utils.DefaultBoolean.False
        Me.Properties.ItemSize = 140
        Me.Properties.ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.Single
        Me.Properties.AllowDrag = DevExpress.Utils.DefaultBoolean.True
        Me.Properties.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.Properties.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Properties.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Center
        Me.Properties.IndentBetweenGroups = 35
        Me.Caption = "NortaVan .net 2025"
        ' Uses the same subtitle as the categories page, with the category description added in
        ' parentheses.
        Me.Subtitle = String.Format("{0} παραλαβή : {1} ( {2} )", IIf(Row.Session.IsNewObject(Row), "Νέα", ""), Row.ACCEPTER.FullName, Field.DESCRIPTION)
        InitializeButtons()
        Initialize()
    End Sub
    ''' <summary>
    ''' Clears the items first because RefreshValue calls this again after each edit; otherwise the
    ''' tiles would pile up.
    ''' </summary>
    Private Sub Initialize()
        Me.Items.Clear()
        ' AllowedSizes is split on commas, and each entry is trimmed and parsed as a Guid key. A
        ' malformed entry throws, and an empty string still yields one empty entry, which
        ' Guid.Parse rejects.
        For Each Size In Field.AllowedSizes.Split(",")
            Dim fld As Model.Size = Field.Session.GetObjectByKey(GetType(Model.Size), Guid.Parse(Size.Trim))
            Dim Item As New MySizeTile(Receipt, Field, fld)
            Me.Items.Add(Item)
        Next
        ' Qualities are parsed the same way, and their tiles are placed after the size tiles.
        For Each Size In Field.AllowedQualities.Split(",")
            Dim fld As Model.Quality = Field.Session.GetObjectByKey(GetType(Model.Quality), Guid.Parse(Size.Trim))
            Dim Item As New MyQualityTile(Receipt, Field, fld)
            Me.Items.Add(Item)
        Next
        For Each item In Pieces
            Dim MyItem As New MyItemTile(item)
            MyItem.Group = "Καταχωρημένα είδη"
            Me.Items.Add(MyItem)
        Next

    End Sub
    Private Sub CategoryPage_Press(ByVal sender As System.Object,
ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileEventArgs) Handles Me.Press
    End Sub

    ''' <summary>
    ''' Every button click opens the editor, since SizeAdd is the only button added.
    ''' </summary>
    Private Sub CategoryPage_ButtonClick(sender As Object, e As ButtonEventArgs) Handles Me.ButtonClick
        UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, Field, AddressOf RefreshValue, AddressOf CancelChanges, False, True, False, False)
    End Sub
    Public Sub RefreshValue(ByRef Row As Object)
        Initialize()
    End Sub
    Public Sub CancelChanges(ByRef Row As Object)
    End Sub

    ''' <summary>
    ''' Recomputed on each read, so a rebuild picks up incomings added to the receipt since the last
    ''' one.
    ''' </summary>
    Private ReadOnly Property Pieces As List(Of Model.Incoming)
        Get
            Return Receipt.Incomings.Where(Function(x) x.Carpet.Categorie.OID = Field.OID).ToList

        End Get
    End Property
End Class
