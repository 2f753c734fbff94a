' Stand-in for DevExpress.XtraEditors.TileControl and its groups, items and elements: a flow of plain tiles that show their
' elements' texts; a click raises ItemClick (and checks/selects as ItemCheckMode and AllowSelectedItem say).
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors

    Public Enum TileItemSize
        [Default]
        Small
        Medium
        Wide
        Large
    End Enum

    Public Enum TileItemContentAlignment
        [Default]
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
        Manual
    End Enum

    Public Enum TileItemImageScaleMode
        [Default]
        NoScale
        Stretch
        StretchHorizontal
        StretchVertical
        ZoomInside
        ZoomOutside
        Squeeze
    End Enum

    Public Enum TileItemCheckMode
        [Default]
        None
        [Single]
        Multiple
    End Enum

    Public Enum TileItemBorderVisibility
        [Default]
        Auto
        Always
        Never
        Outer
    End Enum

    Public Enum TileControlImageToTextAlignment
        None
        Left
        Top
        Right
        Bottom
    End Enum

    Public Enum TileControlScrollMode
        [Default]
        None
        ScrollButtons
        ScrollBar
        ScrollInVerticalOrientation
        Touch
    End Enum

    Public Enum TileControlHitTest
        None
        ''' <summary>On an item; CalcHitInfo gives it for a point on a tile.</summary>
        Item
        Tile
        ItemText
        Label
        GroupText
        CloseButton
        Group
    End Enum

    Public Enum TileItemContentAnimationType
        [Default]
        Fade
        SegmentedFade
        RandomSegmentedFade
        ScrollTop
        ScrollLeft
        ScrollDown
        ScrollRight
    End Enum

    Public Class TileItemAppearances
        Public ReadOnly Property Normal As New AppearanceObject()
        Public ReadOnly Property Hovered As New AppearanceObject()
        Public ReadOnly Property Pressed As New AppearanceObject()
        Public ReadOnly Property Selected As New AppearanceObject()
        Public ReadOnly Property Disabled As New AppearanceObject()
    End Class

    Public Class TileItemImageOptions
        Inherits DevExpress.Utils.ImageOptions
        Public Property ImageAlignment As TileItemContentAlignment
        Public Property ImageLocation As Point
        Public Property ImageScaleMode As TileItemImageScaleMode
        Public Property ImageSize As Size
        Public Property ImageBorderColor As Color
    End Class

    Public Class TileItemElement
        Public Sub New()
        End Sub

        Public ReadOnly Property Appearance As New TileItemAppearances()
        Public ReadOnly Property ImageOptions As New TileItemImageOptions()
        Public Property Text As String = ""
        Public Property TextAlignment As TileItemContentAlignment
        Public Property TextLocation As Point
        Public Property AnchorAlignment As AnchorAlignment
        Public Property AnchorElement As TileItemElement
        Public Property AnchorElementIndex As Integer = -1
        Public Property AnchorIndent As Integer
        Public Property AnchorOffset As Point
        Public Property Height As Integer
        Public Property Width As Integer
        Public Property MaxWidth As Integer
        Public Property StretchHorizontal As Boolean
        Public Property StretchVertical As Boolean
        Public Property ZIndex As Integer
        Public Property Tag As Object

        Public Property Image As Image
            Get
                Return ImageOptions.Image
            End Get
            Set(value As Image)
                ImageOptions.Image = value
            End Set
        End Property

        Public Property ImageAlignment As TileItemContentAlignment
            Get
                Return ImageOptions.ImageAlignment
            End Get
            Set(value As TileItemContentAlignment)
                ImageOptions.ImageAlignment = value
            End Set
        End Property

        Public Property ImageLocation As Point
            Get
                Return ImageOptions.ImageLocation
            End Get
            Set(value As Point)
                ImageOptions.ImageLocation = value
            End Set
        End Property

        Public Property ImageScaleMode As TileItemImageScaleMode
            Get
                Return ImageOptions.ImageScaleMode
            End Get
            Set(value As TileItemImageScaleMode)
                ImageOptions.ImageScaleMode = value
            End Set
        End Property

        Public Property ImageSize As Size
            Get
                Return ImageOptions.ImageSize
            End Get
            Set(value As Size)
                ImageOptions.ImageSize = value
            End Set
        End Property
    End Class

    Public Interface INotifyElementPropertiesChanged
        Sub OnElementPropertiesChanged()
    End Interface

    Public Class TileItemElementCollection
        Inherits Controls.NotifyingCollection(Of TileItemElement)

        Public Sub New()
        End Sub

        Public Sub New(owner As INotifyElementPropertiesChanged)
            Me.Owner = owner
            ' Only adding, removing or replacing elements rebuilds the tiles here; changing an
            ' element's Text or Image after it was added does not, whereas DevExpress repaints the
            ' tile when an element's properties change.
            If owner IsNot Nothing Then AddHandler CollectionChanged, Sub() owner.OnElementPropertiesChanged()
        End Sub

        Public ReadOnly Property Owner As INotifyElementPropertiesChanged

        Public Shadows Sub AddRange(elements As TileItemElement())
            MyBase.AddRange(elements)
        End Sub
    End Class

    ''' <summary>
    ''' Frames, their Animation and Interval are only stored here, and no frame is ever shown or
    ''' cycled, unlike DevExpress, which animates a tile through its frames.
    ''' </summary>
    Public Class TileItemFrame
        Public ReadOnly Property Elements As New TileItemElementCollection()
        Public Property Animation As TileItemContentAnimationType
        Public Property Interval As Integer = 3000
        Public Property Tag As Object
        Public Property Image As Image
        Public Property UseText As Boolean = True
        Public Property UseImage As Boolean = True
    End Class

    Public Interface ITileControl
        ReadOnly Property ViewInfo As TileControlViewInfo
    End Interface

    Public Interface ITileItem
        ReadOnly Property Control As ITileControl
    End Interface

    Public Class TileItemElementViewInfo
        Public Sub New(element As TileItemElement, bounds As Rectangle)
            Me.Element = element
            Me.ImageBounds = bounds
            Me.TextBounds = bounds
        End Sub
        Public ReadOnly Property Element As TileItemElement
        Public ReadOnly Property ImageBounds As Rectangle
        Public ReadOnly Property TextBounds As Rectangle
    End Class

    Public Class TileItemViewInfo
        Public Sub New(item As TileItem, bounds As Rectangle)
            Me.Item = item
            Me.Bounds = bounds
            Dim y = bounds.Top
            For Each el In item.Elements
                ' Elements get equal horizontal strips stacked from the tile's top, with the same
                ' image and text bounds; e.g. a 120-high tile with three elements gives strips 40
                ' high at offsets 0, 40 and 80, whereas DevExpress places each element by its
                ' alignment, location and anchor settings.
                Elements.Add(New TileItemElementViewInfo(el, New Rectangle(bounds.Left, y, bounds.Width, Math.Max(1, bounds.Height \ Math.Max(1, item.Elements.Count)))))
                y += bounds.Height \ Math.Max(1, item.Elements.Count)
            Next
        End Sub
        Public ReadOnly Property Item As TileItem
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property OuterBounds As Rectangle
            Get
                Return Bounds
            End Get
        End Property
        Public ReadOnly Property Elements As New List(Of TileItemElementViewInfo)
    End Class

    Public Class TileGroupViewInfo
        Public Sub New(group As TileGroup, bounds As Rectangle)
            Me.Group = group
            Me.Bounds = bounds
        End Sub
        Public ReadOnly Property Group As TileGroup
        Public ReadOnly Property Bounds As Rectangle
    End Class

    Public Class TileControlHitInfo
        Public Property HitPoint As Point
        Public Property HitTest As TileControlHitTest
        Public Property ItemInfo As TileItemViewInfo
        Public Property GroupInfo As TileGroupViewInfo
        Public ReadOnly Property InItem As Boolean
            Get
                Return ItemInfo IsNot Nothing
            End Get
        End Property
        Public ReadOnly Property InGroup As Boolean
            Get
                Return GroupInfo IsNot Nothing
            End Get
        End Property
    End Class

    Public Class TileControlViewInfo
        Private ReadOnly _owner As TileControl
        Public Sub New(owner As TileControl)
            _owner = owner
        End Sub
        Public ReadOnly Property Groups As List(Of TileGroupViewInfo)
            Get
                Return _owner.GroupInfos()
            End Get
        End Property
        Public Property PressedInfo As TileControlHitInfo = New TileControlHitInfo()
    End Class

    Public Class TileItemEventArgs
        Inherits EventArgs
        Public Sub New(item As TileItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As TileItem
    End Class

    Public Delegate Sub TileItemClickEventHandler(sender As Object, e As TileItemEventArgs)

    Public Class TileItemDragEventArgs
        Inherits CancelEventArgs
        Public Sub New(item As TileItem, targetGroup As TileGroup)
            Me.Item = item
            Me.TargetGroup = targetGroup
        End Sub
        Public ReadOnly Property Item As TileItem
        Public Property TargetGroup As TileGroup
    End Class

    Public Class TileContextButtonCustomizeEventArgs
        Inherits EventArgs
        Public Property Item As TileItem
        Public Property ContextButton As ContextItem
    End Class

    Public Class TileItemCollection
        Inherits Controls.NotifyingCollection(Of TileItem)

        Private ReadOnly _group As TileGroup

        Public Sub New(group As TileGroup)
            _group = group
        End Sub

        Public Shadows Sub AddRange(items As TileItem())
            MyBase.AddRange(items)
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As TileItem)
            item.Group = _group
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class TileGroup
        Inherits Component

        Public Sub New()
            _items = New TileItemCollection(Me)
            AddHandler _items.CollectionChanged, Sub() Control?.RefreshTiles()
        End Sub

        Private ReadOnly _items As TileItemCollection
        Public ReadOnly Property Items As TileItemCollection
            Get
                Return _items
            End Get
        End Property

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Tag As Object
        Public Property Visible As Boolean = True
        Public Property Control As TileControl

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property
    End Class

    Public Class TileGroupCollection
        Inherits Controls.NotifyingCollection(Of TileGroup)

        Private ReadOnly _owner As TileControl

        Public Sub New(owner As TileControl)
            _owner = owner
        End Sub

        Public Shadows Sub AddRange(groups As TileGroup())
            MyBase.AddRange(groups)
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As TileGroup)
            item.Control = _owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class TileItem
        Inherits Component
        Implements ITileItem, INotifyElementPropertiesChanged

        Private _checked As Boolean

        Public Sub New()
            _elements = New TileItemElementCollection(Me)
        End Sub

        Private ReadOnly _elements As TileItemElementCollection
        Public ReadOnly Property Elements As TileItemElementCollection
            Get
                Return _elements
            End Get
        End Property

        Public Sub OnElementPropertiesChanged() Implements INotifyElementPropertiesChanged.OnElementPropertiesChanged
            Group?.Control?.RefreshTiles()
        End Sub
        ''' <summary>
        ''' Frames, appearances, background image, animation, border and SuperTip settings are kept
        ''' but never read when the tiles are built, whereas DevExpress draws its tiles with them.
        ''' </summary>
        Public ReadOnly Property Frames As New List(Of TileItemFrame)
        Public ReadOnly Property AppearanceItem As New TileItemAppearances()
        Public ReadOnly Property ImageOptions As New TileItemImageOptions()
        Public Property Id As Integer
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property ItemSize As TileItemSize
        Public Property Padding As Padding
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property BackgroundImage As Image
        Public Property BackgroundImageScaleMode As TileItemImageScaleMode
        Public Property BackgroundImageAlignment As TileItemContentAlignment
        Public Property CurrentFrameIndex As Integer
        Public Property FrameAnimationInterval As Integer = 3000
        Public Property ContentAnimation As TileItemContentAnimationType
        Public Property AllowAnimation As Boolean = True
        Public Property AllowHtmlText As DefaultBoolean
        Public Property BorderVisibility As TileItemBorderVisibility
        Public Property SuperTip As SuperToolTip
        Public Property Group As TileGroup

        Public Event ItemClick As TileItemClickEventHandler
        Public Event ItemDoubleClick As TileItemClickEventHandler
        Public Event ItemPress As TileItemClickEventHandler
        Public Event CheckedChanged As TileItemClickEventHandler
        Public Event RightItemClick As TileItemClickEventHandler

        Public Property Text As String
            Get
                Return If(Elements.Count > 0, Elements(0).Text, "")
            End Get
            Set(value As String)
                If Elements.Count = 0 Then Elements.Add(New TileItemElement())
                Elements(0).Text = value
                Control?.RefreshTiles()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return If(Elements.Count > 0, Elements(0).Image, Nothing)
            End Get
            Set(value As Image)
                If Elements.Count = 0 Then Elements.Add(New TileItemElement())
                Elements(0).Image = value
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                RaiseEvent CheckedChanged(Me, New TileItemEventArgs(Me))
                Control?.OnItemCheckedChanged(Me)
            End Set
        End Property

        Public ReadOnly Property Control As TileControl
            Get
                Return Group?.Control
            End Get
        End Property

        Private ReadOnly Property ITileItem_Control As ITileControl Implements ITileItem.Control
            Get
                Return Control
            End Get
        End Property

        Public ReadOnly Property ItemInfo As TileItemViewInfo
            Get
                Return Control?.ItemInfoOf(Me)
            End Get
        End Property

        Friend Sub RaiseItemClick()
            RaiseEvent ItemClick(Me, New TileItemEventArgs(Me))
        End Sub

        Friend Sub RaiseItemDoubleClick()
            RaiseEvent ItemDoubleClick(Me, New TileItemEventArgs(Me))
        End Sub

        Friend Sub RaiseItemPress()
            RaiseEvent ItemPress(Me, New TileItemEventArgs(Me))
        End Sub

        Friend Sub RaiseRightItemClick()
            RaiseEvent RightItemClick(Me, New TileItemEventArgs(Me))
        End Sub

        Public Sub PerformItemClick()
            Control?.PressItem(Me)
        End Sub
    End Class

    ''' The plain button that shows one tile; it reports double clicks too.
    Friend Class TileButton
        Inherits Button
        Public Sub New()
            SetStyle(ControlStyles.StandardClick Or ControlStyles.StandardDoubleClick, True)
        End Sub
    End Class

    ''' The tiles: each group a row (or column) of plain tiles.
    Public Class TileControl
        Inherits ScrollableControl
        Implements ITileControl

        Private ReadOnly _flow As FlowLayoutPanel
        Private ReadOnly _tiles As New Dictionary(Of TileItem, Control)
        Private ReadOnly _groupPanels As New Dictionary(Of TileGroup, Control)
        Private _selected As TileItem
        Private _viewInfo As TileControlViewInfo

        Public Sub New()
            _groups = New TileGroupCollection(Me)
            _viewInfo = New TileControlViewInfo(Me)
            ' The inner panel always scrolls with plain scroll bars, whatever ScrollMode says,
            ' whereas DevExpress also offers scroll buttons among its modes.
            _flow = New FlowLayoutPanel() With {.Dock = DockStyle.Fill, .AutoScroll = True, .WrapContents = True}
            Controls.Add(_flow)
            AddHandler _groups.CollectionChanged, Sub() RefreshTiles()
        End Sub

        Private ReadOnly _groups As TileGroupCollection
        Public ReadOnly Property Groups As TileGroupCollection
            Get
                Return _groups
            End Get
        End Property

        ''' <summary>
        ''' Appearances, context buttons, drag settings, ColumnCount, RowCount and most layout
        ''' options are stored only; no context button or drag event is ever raised here, unlike
        ''' DevExpress when ContextButtons or AllowDrag are set.
        ''' </summary>
        Public ReadOnly Property AppearanceItem As New TileItemAppearances()
        Public ReadOnly Property AppearanceGroupText As New AppearanceObject()
        Public ReadOnly Property AppearanceText As New AppearanceObject()
        Public ReadOnly Property ContextButtons As New ContextItemCollection()
        Public ReadOnly Property ContextButtonOptions As New ContextItemCollectionOptions()
        Public Property AllowDrag As Boolean
        Public Property AllowDragTilesBetweenGroups As Boolean
        Public Property AllowSelectedItem As Boolean
        Public Property AllowItemHover As Boolean = True
        Public Property AllowGlyphSkinning As Boolean
        Public Property ColumnCount As Integer
        Public Property RowCount As Integer
        Public Property EnableItemDoubleClickEvent As Boolean
        Public Property HorizontalContentAlignment As HorzAlignment
        Public Property VerticalContentAlignment As VertAlignment
        Public Property IndentBetweenGroups As Integer = 56
        Public Property IndentBetweenItems As Integer = 8
        Public Property ItemCheckMode As TileItemCheckMode
        Public Property ItemSize As Integer = 120
        Public Property LargeItemWidth As Integer
        Public Property WideTileWidth As Integer
        Public Property MaxId As Integer
        Public Property ScrollMode As TileControlScrollMode
        Public Property ShowGroupText As Boolean
        Public Property ShowText As Boolean
        Public Property ItemPadding As Padding
        Public Property ItemContentAnimation As TileItemContentAnimationType
        Public Property ItemImageScaleMode As TileItemImageScaleMode
        Public Property ItemTextShowMode As Integer
        Public Property SelectionColor As Color
        Public Property Position As Integer
        Public Property LayoutMode As Integer

        Private _orientation As Orientation = Orientation.Horizontal
        Public Property Orientation As Orientation
            Get
                Return _orientation
            End Get
            Set(value As Orientation)
                _orientation = value
                _flow.FlowDirection = If(value = Orientation.Vertical, FlowDirection.TopDown, FlowDirection.LeftToRight)
            End Set
        End Property

        Public Event ItemClick As TileItemClickEventHandler
        Public Event ItemDoubleClick As TileItemClickEventHandler
        Public Event ItemPress As TileItemClickEventHandler
        Public Event RightItemClick As TileItemClickEventHandler
        Public Event ItemCheckedChanged As TileItemClickEventHandler
        Public Event SelectedItemChanged As TileItemClickEventHandler
        Public Event StartItemDragging As EventHandler(Of TileItemDragEventArgs)
        Public Event EndItemDragging As EventHandler(Of TileItemDragEventArgs)
        Public Event ContextButtonClick As ContextItemClickEventHandler
        Public Event ContextButtonCustomize As EventHandler(Of TileContextButtonCustomizeEventArgs)

        Public Property SelectedItem As TileItem
            Get
                Return _selected
            End Get
            Set(value As TileItem)
                If _selected Is value Then Return
                _selected = value
                RefreshStates()
                RaiseEvent SelectedItemChanged(Me, New TileItemEventArgs(value))
            End Set
        End Property

        Public ReadOnly Property ViewInfo As TileControlViewInfo Implements ITileControl.ViewInfo
            Get
                Return _viewInfo
            End Get
        End Property

        Public Function GetCheckedItems() As List(Of TileItem)
            Return _groups.SelectMany(Function(g) g.Items).Where(Function(i) i.Checked).ToList()
        End Function

        ''' <summary>
        ''' Collection changes between BeginUpdate and EndUpdate still rebuild every tile at once,
        ''' because their handlers call RefreshTiles directly; DevExpress defers that layout until
        ''' EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
            _flow.SuspendLayout()
        End Sub

        Public Sub EndUpdate()
            _flow.ResumeLayout()
            RefreshTiles()
        End Sub

        ''' Rebuilds the plain tiles from the groups.
        Friend Sub RefreshTiles()
            ' Each tile is a real Button child control, rebuilt from scratch on every change,
            ' whereas DevExpress paints its tiles itself without child controls.
            _flow.SuspendLayout()
            _flow.Controls.Clear()
            _tiles.Clear()
            _groupPanels.Clear()
            For Each g In _groups
                If Not g.Visible Then Continue For
                ' Groups are separated by a right margin of a quarter of IndentBetweenGroups (56
                ' gives 14 pixels), and tiles by half of IndentBetweenItems on each side (8 gives
                ' 4, so 8 between neighbours); DevExpress leaves the full IndentBetweenGroups
                ' between groups.
                Dim panel As New FlowLayoutPanel() With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Tag = g,
                                                         .FlowDirection = If(_orientation = Orientation.Vertical, FlowDirection.LeftToRight, FlowDirection.TopDown),
                                                         .Margin = New Padding(0, 0, Math.Max(0, IndentBetweenGroups \ 4), 0)}
                If ShowGroupText AndAlso g.Text <> "" Then panel.Controls.Add(New Label() With {.Text = g.Text, .AutoSize = True})
                For Each it In g.Items
                    If Not it.Visible Then Continue For
                    Dim tile As New TileButton() With {.Tag = it, .Size = TileSize(it), .Margin = New Padding(Math.Max(1, IndentBetweenItems \ 2)), .Enabled = it.Enabled,
                                                   .Text = String.Join(Environment.NewLine, it.Elements.Select(Function(e) e.Text).Where(Function(t) Not String.IsNullOrEmpty(t))),
                                                   .Image = it.Elements.Select(Function(e) e.Image).FirstOrDefault(Function(i) i IsNot Nothing),
                                                   .TextImageRelation = TextImageRelation.ImageAboveText, .FlatStyle = FlatStyle.Flat}
                    AddHandler tile.MouseDown, Sub(s, e)
                                                   Dim item = CType(CType(s, Control).Tag, TileItem)
                                                   ViewInfo.PressedInfo = HitInfoOf(item, e.Location)
                                                   If e.Button = MouseButtons.Left Then
                                                       item.RaiseItemPress()
                                                       RaiseEvent ItemPress(Me, New TileItemEventArgs(item))
                                                   End If
                                               End Sub
                    AddHandler tile.MouseUp, Sub(s, e)
                                                 If e.Button = MouseButtons.Right Then
                                                     Dim item = CType(CType(s, Control).Tag, TileItem)
                                                     item.RaiseRightItemClick()
                                                     RaiseEvent RightItemClick(Me, New TileItemEventArgs(item))
                                                 End If
                                             End Sub
                    AddHandler tile.Click, Sub(s, e) PressItem(CType(CType(s, Control).Tag, TileItem))
                    AddHandler tile.DoubleClick, Sub(s, e)
                                                     If Not EnableItemDoubleClickEvent Then Return
                                                     Dim item = CType(CType(s, Control).Tag, TileItem)
                                                     item.RaiseItemDoubleClick()
                                                     RaiseEvent ItemDoubleClick(Me, New TileItemEventArgs(item))
                                                 End Sub
                    _tiles(it) = tile
                    panel.Controls.Add(tile)
                Next
                _groupPanels(g) = panel
                _flow.Controls.Add(panel)
            Next
            _flow.ResumeLayout()
            RefreshStates()
        End Sub

        Private Function TileSize(item As TileItem) As Size
            Dim s = Math.Max(40, ItemSize)
            Select Case item.ItemSize
                Case TileItemSize.Small : Return New Size(s \ 2, s \ 2)
                Case TileItemSize.Wide : Return New Size(If(WideTileWidth > 0, WideTileWidth, s * 2 + IndentBetweenItems), s)
                Case TileItemSize.Large : Return New Size(s * 2 + IndentBetweenItems, s * 2 + IndentBetweenItems)
                Case Else : Return New Size(s, s)
            End Select
        End Function

        Private Sub RefreshStates()
            For Each p In _tiles
                ' Selection and checking show only as system colors here, ignoring SelectionColor
                ' and the appearances that DevExpress draws with.
                p.Value.BackColor = If(p.Key Is _selected AndAlso AllowSelectedItem, SystemColors.Highlight, If(p.Key.Checked, SystemColors.ControlDark, SystemColors.Control))
                p.Value.ForeColor = If(p.Key Is _selected AndAlso AllowSelectedItem, SystemColors.HighlightText, SystemColors.ControlText)
            Next
        End Sub

        ''' What a user's click on a tile does: checks it (by ItemCheckMode), selects it, raises ItemClick.
        Friend Sub PressItem(item As TileItem)
            If item Is Nothing OrElse Not item.Enabled Then Return
            Select Case ItemCheckMode
                Case TileItemCheckMode.Single
                    For Each other In _groups.SelectMany(Function(g) g.Items).ToList()
                        If other IsNot item Then other.Checked = False
                    Next
                    item.Checked = Not item.Checked
                Case TileItemCheckMode.Multiple
                    item.Checked = Not item.Checked
            End Select
            If AllowSelectedItem Then SelectedItem = item
            item.RaiseItemClick()
            RaiseEvent ItemClick(Me, New TileItemEventArgs(item))
        End Sub

        Friend Sub OnItemCheckedChanged(item As TileItem)
            RefreshStates()
            RaiseEvent ItemCheckedChanged(Me, New TileItemEventArgs(item))
        End Sub

        Friend Function ItemInfoOf(item As TileItem) As TileItemViewInfo
            Dim c As Control = Nothing
            If Not _tiles.TryGetValue(item, c) Then Return Nothing
            Return New TileItemViewInfo(item, RectangleToClient(c.RectangleToScreen(c.ClientRectangle)))
        End Function

        Friend Function GroupInfos() As List(Of TileGroupViewInfo)
            Return _groupPanels.Select(Function(p) New TileGroupViewInfo(p.Key, RectangleToClient(p.Value.RectangleToScreen(p.Value.ClientRectangle)))).ToList()
        End Function

        Private Function HitInfoOf(item As TileItem, tilePoint As Point) As TileControlHitInfo
            Dim info = ItemInfoOf(item)
            Dim gi = GroupInfos().FirstOrDefault(Function(g) g.Group Is item.Group)
            Return New TileControlHitInfo() With {.ItemInfo = info, .GroupInfo = gi, .HitTest = TileControlHitTest.Item,
                                                  .HitPoint = If(info Is Nothing, tilePoint, New Point(info.Bounds.Left + tilePoint.X, info.Bounds.Top + tilePoint.Y))}
        End Function

        ''' <summary>
        ''' Hit tests here give only Item, Group or None, never the text, label or close-button
        ''' kinds that DevExpress can report.
        ''' </summary>
        Public Function CalcHitInfo(pt As Point) As TileControlHitInfo
            For Each p In _tiles
                Dim info = ItemInfoOf(p.Key)
                If info IsNot Nothing AndAlso info.Bounds.Contains(pt) Then
                    Return New TileControlHitInfo() With {.ItemInfo = info, .HitPoint = pt, .HitTest = TileControlHitTest.Item,
                                                          .GroupInfo = GroupInfos().FirstOrDefault(Function(g) g.Group Is p.Key.Group)}
                End If
            Next
            Dim group = GroupInfos().FirstOrDefault(Function(g) g.Bounds.Contains(pt))
            Return New TileControlHitInfo() With {.HitPoint = pt, .GroupInfo = group, .HitTest = If(group Is Nothing, TileControlHitTest.None, TileControlHitTest.Group)}
        End Function

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            RefreshTiles()
        End Sub
    End Class

End Namespace
