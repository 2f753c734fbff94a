' Stand-in for DevExpress XtraBars Ribbon and galleries (RibbonControl, GalleryControl, SkinHelper): plain Windows Forms tab pages and item lists.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon.Gallery

    Public Enum ItemCheckMode
        None
        SingleCheck
        SingleRadio
        Multiple
        SingleInGroup
        SingleRadioInGroup
    End Enum

    Public Enum GalleryItemAutoSizeMode
        [Default]
        None
        Vertical
        Horizontal
    End Enum

    Public Enum ShowScrollBar
        Auto
        Hide
        Show
    End Enum

    ''' <summary>The groups of gallery items and how they are shown.</summary>
    Public Class BaseGallery
        Private ReadOnly _Groups As New GalleryItemGroupCollection

        Public Event ItemClick As GalleryItemClickEventHandler
        Public Event ItemCheckedChanged As GalleryItemEventHandler

        Public ReadOnly Property Groups As GalleryItemGroupCollection
            Get
                Return _Groups
            End Get
        End Property

        Public Property ImageSize As Size = New Size(32, 32)
        Public Property ItemSize As Size
        Public Property ColumnCount As Integer
        Public Property RowCount As Integer
        Public Property ShowItemText As Boolean
        Public Property ShowGroupCaption As Boolean = True
        Public Property DrawImageBackground As Boolean = True
        Public Property ItemCheckMode As ItemCheckMode
        Public Property ItemAutoSizeMode As GalleryItemAutoSizeMode
        Public Property ItemImageLayout As Object
        Public Property ItemImageLocation As DevExpress.Utils.Locations

        ''' <summary>What a click on an item does: the check mode applies, then ItemClick fires.</summary>
        Public Sub PerformItemClick(item As GalleryItem)
            If item Is Nothing Then Return
            Select Case ItemCheckMode
                ' Both in-group modes act alike here, because a click always leaves the item
                ' checked. In the real gallery, clicking a checked item under SingleInGroup
                ' unchecks it, while SingleRadioInGroup keeps it checked.
                Case ItemCheckMode.SingleInGroup, ItemCheckMode.SingleRadioInGroup
                    If item.Group IsNot Nothing Then
                        For Each other In item.Group.Items
                            If other IsNot item Then other.Checked = False
                        Next
                    End If
                    item.Checked = True
                ' Here too, both modes always check the clicked item. The real SingleCheck
                ' unchecks an item that is clicked while already checked, and SingleRadio does
                ' not.
                Case ItemCheckMode.SingleCheck, ItemCheckMode.SingleRadio
                    For Each g In _Groups
                        For Each other In g.Items
                            If other IsNot item Then other.Checked = False
                        Next
                    Next
                    item.Checked = True
                Case ItemCheckMode.Multiple
                    item.Checked = Not item.Checked
            End Select
            RaiseEvent ItemClick(Me, New GalleryItemClickEventArgs(item))
        End Sub

        Friend Sub RaiseCheckedChanged(item As GalleryItem)
            RaiseEvent ItemCheckedChanged(Me, New GalleryItemEventArgs(item))
        End Sub
    End Class

    Public Class StandaloneGallery
        Inherits BaseGallery

        Public Property AllowFilter As Boolean = True
        Public Property AutoSize As GallerySizeMode
        Public Property ShowScrollBar As ShowScrollBar
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon

    Public Enum GallerySizeMode
        [Default]
        None
        Vertical
        Both
    End Enum

    <Flags>
    Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
        SmallWithText = 2
        SmallWithoutText = 4
        All = 7
    End Enum

    Public Enum RibbonPageGroupItemsLayout
        [Default]
        OneRow
        TwoRows
        ThreeRows
    End Enum

    Public Enum RibbonQuickAccessToolbarLocation
        [Default]
        Above
        Below
        Hidden
    End Enum

    Public Enum ReduceOperationType
        LargeButtons
        SmallButtonsWithText
        ButtonGroups
        Gallery
        CollapseGroup
    End Enum

    Public Enum ReduceOperationBehavior
        [Single]
        UntilAvailable
    End Enum

    ''' <summary>How a ribbon group gets smaller when the ribbon is narrow (kept as settings).</summary>
    Public Class ReduceOperation
        Public Property Behavior As ReduceOperationBehavior
        Public Property GroupName As String
        Public Property ItemLinkIndex As Integer
        Public Property ItemLinksCount As Integer
        Public Property Operation As ReduceOperationType
    End Class

    ''' <summary>An item of a gallery.</summary>
    Public Class GalleryItem
        Private _Checked As Boolean

        Public Sub New()
        End Sub

        Public Sub New(image As Image, caption As String, description As String)
            Me.Image = image
            Me.Caption = caption
            Me.Description = description
        End Sub

        Public Property Caption As String
        Public Property Description As String
        Public Property Image As Image
        Public Property Tag As Object
        Public Property Visible As Boolean = True
        Friend Property Group As GalleryItemGroup

        Public Property Checked As Boolean
            Get
                Return _Checked
            End Get
            Set(value As Boolean)
                If _Checked = value Then Return
                _Checked = value
                ' Group.Gallery is only set by GalleryControl.RefreshItems, so ItemCheckedChanged
                ' fires only after that has run for the item's group. The real gallery raises it
                ' for any item in its groups.
                If Group IsNot Nothing AndAlso Group.Gallery IsNot Nothing Then Group.Gallery.RaiseCheckedChanged(Me)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return Caption
        End Function
    End Class

    Public Class GalleryItemCollection
        Inherits DevExpress.XtraBars.Docking2010.Base.BaseMutableList(Of GalleryItem)

        Private ReadOnly _Owner As GalleryItemGroup

        Friend Sub New(owner As GalleryItemGroup)
            _Owner = owner
        End Sub

        Protected Overrides Sub OnItemAdded(item As GalleryItem)
            If item IsNot Nothing Then item.Group = _Owner
        End Sub
    End Class

    ''' <summary>A captioned group of gallery items.</summary>
    Public Class GalleryItemGroup
        Private ReadOnly _Items As GalleryItemCollection

        Public Sub New()
            _Items = New GalleryItemCollection(Me)
        End Sub

        Public Property Caption As String
        Public Property Tag As Object
        Public Property Visible As Boolean = True
        Friend Property Gallery As Gallery.BaseGallery

        Public ReadOnly Property Items As GalleryItemCollection
            Get
                Return _Items
            End Get
        End Property
    End Class

    Public Class GalleryItemGroupCollection
        Inherits DevExpress.XtraBars.Docking2010.Base.BaseMutableList(Of GalleryItemGroup)
    End Class

    Public Class GalleryItemEventArgs
        Inherits EventArgs

        Public Sub New(item As GalleryItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As GalleryItem
    End Class

    Public Class GalleryItemClickEventArgs
        Inherits GalleryItemEventArgs

        Public Sub New(item As GalleryItem)
            MyBase.New(item)
        End Sub
    End Class

    Public Delegate Sub GalleryItemEventHandler(sender As Object, e As GalleryItemEventArgs)
    Public Delegate Sub GalleryItemClickEventHandler(sender As Object, e As GalleryItemClickEventArgs)

    ''' <summary>A gallery as a control: a list view of its items, grouped; a click runs the gallery's item click.</summary>
    Public Class GalleryControl
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly _Gallery As New Gallery.StandaloneGallery
        Private ReadOnly _List As New ListView With {.Dock = DockStyle.Fill, .MultiSelect = False, .HideSelection = False}

        ''' <summary>
        ''' Items appear in a standard ListView, so ColumnCount, RowCount, ItemSize and
        ''' DrawImageBackground have no effect here, unlike in the real GalleryControl, which lays
        ''' out and draws the items itself.
        ''' </summary>
        Public Sub New()
            Controls.Add(_List)
            AddHandler _List.ItemActivate, AddressOf List_ItemActivate
            AddHandler _List.Click, AddressOf List_ItemActivate
        End Sub

        Public ReadOnly Property Gallery As Gallery.StandaloneGallery
            Get
                Return _Gallery
            End Get
        End Property

        ''' <summary>Shows the gallery's groups and items again.</summary>
        Public Sub RefreshItems()
            _List.BeginUpdate()
            _List.Items.Clear()
            _List.Groups.Clear()
            Dim images As New ImageList With {.ImageSize = If(_Gallery.ImageSize.IsEmpty, New Size(32, 32), _Gallery.ImageSize), .ColorDepth = ColorDepth.Depth32Bit}
            _List.LargeImageList = images
            For Each g In _Gallery.Groups
                g.Gallery = _Gallery
                Dim lg As New ListViewGroup(g.Caption)
                If _Gallery.ShowGroupCaption Then _List.Groups.Add(lg)
                For Each it In g.Items.Where(Function(i) i.Visible)
                    Dim lvi As New ListViewItem(If(_Gallery.ShowItemText, it.Caption, "")) With {.Tag = it, .ToolTipText = it.Description}
                    If it.Image IsNot Nothing Then
                        images.Images.Add(it.Image)
                        lvi.ImageIndex = images.Images.Count - 1
                    End If
                    If _Gallery.ShowGroupCaption Then lvi.Group = lg
                    lvi.Selected = it.Checked
                    _List.Items.Add(lvi)
                Next
            Next
            _List.EndUpdate()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            RefreshItems()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If IsHandleCreated Then RefreshItems()
        End Sub

        Private Sub List_ItemActivate(sender As Object, e As EventArgs)
            If _List.SelectedItems.Count = 0 Then Return
            _Gallery.PerformItemClick(TryCast(_List.SelectedItems(0).Tag, GalleryItem))
        End Sub
    End Class

    Public Class RibbonPageGroupItemLinkCollection
        Inherits DevExpress.XtraBars.Docking2010.Base.BaseMutableList(Of BarItem)

        ''' <summary>
        ''' The beginGroup argument is ignored, so no separator starts a new group. The item itself
        ''' is returned, where the real collection returns the new BarItemLink.
        ''' </summary>
        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItem
            Add(item)
            Return item
        End Function
    End Class

    ''' <summary>A captioned group of items on a ribbon page.</summary>
    Public Class RibbonPageGroup
        Inherits Component

        Private ReadOnly _ItemLinks As New RibbonPageGroupItemLinkCollection

        Public Sub New()
        End Sub

        Public Sub New(text As String)
            Me.Text = text
        End Sub

        Public Property Name As String
        Public Property Text As String
        Public Property Visible As Boolean = True
        Public Property CaptionButtonVisible As DevExpress.Utils.DefaultBoolean
        Public Property ItemsLayout As RibbonPageGroupItemsLayout

        Public ReadOnly Property ItemLinks As RibbonPageGroupItemLinkCollection
            Get
                Return _ItemLinks
            End Get
        End Property
    End Class

    Public Class RibbonPageGroupCollection
        Inherits DevExpress.XtraBars.Docking2010.Base.BaseMutableList(Of RibbonPageGroup)
    End Class

    ''' <summary>A tab of the ribbon.</summary>
    Public Class RibbonPage
        Inherits Component

        Private ReadOnly _Groups As New RibbonPageGroupCollection
        Private ReadOnly _ReduceOperations As New List(Of ReduceOperation)

        Public Sub New()
        End Sub

        Public Sub New(text As String)
            Me.Text = text
        End Sub

        Public Property Name As String
        Public Property Text As String
        Public Property Visible As Boolean = True

        Public ReadOnly Property Groups As RibbonPageGroupCollection
            Get
                Return _Groups
            End Get
        End Property

        Public ReadOnly Property ReduceOperations As List(Of ReduceOperation)
            Get
                Return _ReduceOperations
            End Get
        End Property
    End Class

    Public Class RibbonPageCollection
        Inherits DevExpress.XtraBars.Docking2010.Base.BaseMutableList(Of RibbonPage)
    End Class

    ''' <summary>A set of context pages of the ribbon.</summary>
    Public Class RibbonPageCategory
        Inherits Component

        Private ReadOnly _Pages As New RibbonPageCollection

        Public Property Name As String
        Public Property Text As String
        Public Property Visible As Boolean = True
        Public Property Control As Control

        Public ReadOnly Property Pages As RibbonPageCollection
            Get
                Return _Pages
            End Get
        End Property
    End Class

    Public Class RibbonPageCategoryCollection
        Inherits DevExpress.XtraBars.Docking2010.Base.BaseMutableList(Of RibbonPageCategory)
    End Class

    ''' <summary>The ribbon: one tab per page, each group a tool strip of its items.</summary>
    Public Class RibbonControl
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly _Pages As New RibbonPageCollection
        Private ReadOnly _PageCategories As New RibbonPageCategoryCollection
        Private ReadOnly _Items As New BarItemCollection
        Private ReadOnly _Tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private _Initializing As Boolean

        Public Sub New()
            Dock = DockStyle.Top
            Height = 120
            Controls.Add(_Tabs)
        End Sub

        Public ReadOnly Property Pages As RibbonPageCollection
            Get
                Return _Pages
            End Get
        End Property

        Public ReadOnly Property PageCategories As RibbonPageCategoryCollection
            Get
                Return _PageCategories
            End Get
        End Property

        Public ReadOnly Property Items As BarItemCollection
            Get
                Return _Items
            End Get
        End Property

        Public Property MaxItemId As Integer
        ''' <summary>
        ''' ToolbarLocation and ShowApplicationButton are only stored. This ribbon draws no quick
        ''' access toolbar and no application button.
        ''' </summary>
        Public Property ToolbarLocation As RibbonQuickAccessToolbarLocation
        Public Property ShowApplicationButton As DevExpress.Utils.DefaultBoolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _Initializing = False
            RefreshPages()
        End Sub

        ''' <summary>Shows the visible pages again.</summary>
        Public Sub RefreshPages()
            ' Tabs are rebuilt only by EndInit or an explicit call, so pages, groups or items
            ' added later stay unseen until then. The real ribbon shows such changes by itself.
            If _Initializing Then Return
            _Tabs.TabPages.Clear()
            For Each page In _Pages.Concat(_PageCategories.Where(Function(c) c.Visible).SelectMany(Function(c) c.Pages)).Where(Function(p) p.Visible)
                Dim tp As New TabPage(If(page.Text, page.Name))
                Dim flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False}
                For Each grp In page.Groups.Where(Function(g) g.Visible)
                    Dim strip As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.None, .AutoSize = True, .Text = grp.Text}
                    For Each item In grp.ItemLinks
                        strip.Items.Add(item.CreateStripItem(BarItemPaintStyle.CaptionGlyph))
                    Next
                    flow.Controls.Add(strip)
                Next
                tp.Controls.Add(flow)
                _Tabs.TabPages.Add(tp)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Helpers

    ''' <summary>Fills galleries with the skins (and palettes) the look-and-feel knows; the item's Tag is the name to set.</summary>
    Public NotInheritable Class SkinHelper
        Private Sub New()
        End Sub

        Private Shared Sub Fill(gallery As DevExpress.XtraBars.Ribbon.GalleryControl, caption As String, names As IEnumerable(Of String))
            gallery.Gallery.Groups.Clear()
            Dim grp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup With {.Caption = caption}
            For Each n In names.Where(Function(x) Not String.IsNullOrEmpty(x)).Distinct()
                grp.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem With {.Caption = n, .Tag = n, .Checked = n = DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSkinName})
            Next
            gallery.Gallery.Groups.Add(grp)
            If gallery.IsHandleCreated Then gallery.RefreshItems()
        End Sub

        Public Shared Sub InitSkinGallery(gallery As DevExpress.XtraBars.Ribbon.GalleryControl, useDefaultCustomization As Boolean, allowChangeSkin As Boolean, useLargeImages As Boolean)
            ' Only the active skin and SkinName are listed, not every registered skin as in the
            ' real helper. The three flags are ignored, and no handler is attached that would
            ' apply a skin when an item is clicked.
            Fill(gallery, "Skins", {DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSkinName, DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName})
        End Sub

        Public Shared Sub InitSkinPaletteGallery(gallery As DevExpress.XtraBars.Ribbon.GalleryControl, useDefaultCustomization As Boolean, allowChangeSkin As Boolean, useLargeImages As Boolean)
            ' Only the active skin name is listed rather than the skin's palettes, and the three
            ' flags are ignored.
            Fill(gallery, "Palettes", {DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSkinName})
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Commands

    ''' <summary>A drop-down that shows a gallery.</summary>
    Public Class CommandBarGalleryDropDown
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _Gallery As New DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Name As String
        Public Property Manager As BarManager
        Public Property Ribbon As DevExpress.XtraBars.Ribbon.RibbonControl

        Public ReadOnly Property Gallery As DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery
            Get
                Return _Gallery
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.ToastNotifications

    ''' <summary>Keeps the application id for notifications; the stand-in shows none.</summary>
    Public Class ToastNotificationsManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ApplicationId As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
