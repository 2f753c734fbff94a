' Stand-in for the DevExpress WindowsUI TileContainer and its tiles: a scrolling panel of plain buttons grouped by Tile.Group.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors

Namespace DevExpress.XtraBars.Docking2010.Views.WindowsUI

    Public Class TileEventArgs
        Inherits EventArgs

        Public Sub New(tile As BaseTile)
            Me.Tile = tile
        End Sub

        Public ReadOnly Property Tile As BaseTile
    End Class

    Public Class TileClickEventArgs
        Inherits TileEventArgs

        Public Sub New(tile As BaseTile)
            MyBase.New(tile)
        End Sub

        ''' <summary>Set by a handler to keep the view from activating the tile's target.</summary>
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub TileEventHandler(sender As Object, e As TileEventArgs)
    Public Delegate Sub TileClickEventHandler(sender As Object, e As TileClickEventArgs)

    ''' <summary>The settings of one tile.</summary>
    Public Class TileProperties
        Public Property ItemSize As TileItemSize = TileItemSize.Default
        Public Property AllowCheck As DevExpress.Utils.DefaultBoolean
        Public Property AllowHtmlDraw As DevExpress.Utils.DefaultBoolean
        Public Property BackgroundImageAlignment As TileItemContentAlignment
        Public Property BackgroundImageScaleMode As TileItemImageScaleMode
        Public Property BorderVisibility As TileItemBorderVisibility
        Public Property FrameAnimationInterval As Integer
    End Class

    ''' <summary>A tile of a TileContainer.</summary>
    Public Class BaseTile
        Inherits Component
        Implements Base.INamed, ISupportInitialize

        Private ReadOnly _Elements As New TileItemElementCollection
        Private ReadOnly _Frames As New List(Of TileItemFrame)
        Private ReadOnly _Appearances As New TileItemAppearances
        Private ReadOnly _Properties As New TileProperties
        Private _Checked As Boolean
        Private _Visible As Boolean = True
        Private _Enabled As Boolean = True

        Public Event Click As TileClickEventHandler
        Public Event CheckedChanged As TileEventHandler

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Name As String Implements Base.INamed.Name
        Public Property Tag As Object
        Public Property Id As Integer = -1
        Public Property Group As String
        Public Property Text As String
        Public Property BackgroundImage As Image
        Public Property ExcludeFromSearch As Boolean
        Public Property ActivationTarget As IContentContainer
        Public Property Document As Document

        ''' <summary>The container the tile was added to.</summary>
        Friend Property Owner As TileContainer
            Get
                Return _Owner
            End Get
            Set(value As TileContainer)
                _Owner = value
            End Set
        End Property
        Private _Owner As TileContainer

        Public ReadOnly Property Elements As TileItemElementCollection
            Get
                Return _Elements
            End Get
        End Property

        ''' <summary>Alternative contents of the tile (the first one is shown when the tile has no elements).</summary>
        Public ReadOnly Property Frames As List(Of TileItemFrame)
            Get
                Return _Frames
            End Get
        End Property

        Public ReadOnly Property Appearances As TileItemAppearances
            Get
                Return _Appearances
            End Get
        End Property

        Public ReadOnly Property Properties As TileProperties
            Get
                Return _Properties
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return _Visible
            End Get
            Set(value As Boolean)
                _Visible = value
                If _Owner IsNot Nothing Then _Owner.RefreshIfActive()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _Enabled
            End Get
            Set(value As Boolean)
                _Enabled = value
                If _Owner IsNot Nothing Then _Owner.RefreshIfActive()
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return _Checked
            End Get
            Set(value As Boolean)
                If _Checked = value Then Return
                _Checked = value
                RaiseEvent CheckedChanged(Me, New TileEventArgs(Me))
            End Set
        End Property

        ''' <summary>The text the tile shows: its elements' texts, one a line, or Text.</summary>
        Friend Function DisplayText() As String
            Dim parts As New List(Of String)
            Dim els As IEnumerable(Of TileItemElement) = _Elements
            ' Only Frames(0) is ever read, so a tile with no elements always shows its first frame
            ' in this stub; DevExpress instead cycles a tile's frames, timed by
            ' FrameAnimationInterval.
            If _Elements.Count = 0 AndAlso _Frames.Count > 0 Then els = _Frames(0).Elements
            For Each el In els
                If Not String.IsNullOrEmpty(el.Text) Then parts.Add(el.Text)
            Next
            If parts.Count = 0 AndAlso Not String.IsNullOrEmpty(Text) Then parts.Add(Text)
            If parts.Count = 0 AndAlso Not String.IsNullOrEmpty(Name) Then parts.Add(Name)
            ' Every tag-like run "<...>" is cut from each line whatever Properties.AllowHtmlDraw
            ' says, so formatted tile text shows as plain text in this stub; DevExpress draws that
            ' formatting when HTML drawing is allowed.
            Return String.Join(Environment.NewLine, parts.Select(Function(p) System.Text.RegularExpressions.Regex.Replace(p, "<[^>]+>", "")))
        End Function

        Friend Function DisplayImage() As Image
            For Each el In _Elements
                If el.Image IsNot Nothing Then Return el.Image
            Next
            If _Frames.Count > 0 AndAlso _Frames(0).Image IsNot Nothing Then Return _Frames(0).Image
            Return BackgroundImage
        End Function

        Friend Sub RaiseClick(e As TileClickEventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
            If _Owner IsNot Nothing Then _Owner.RefreshIfActive()
        End Sub
    End Class

    Public Class Tile
        Inherits BaseTile

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class TileCollection
        Inherits Base.BaseMutableList(Of BaseTile)

        Private ReadOnly _Owner As TileContainer

        Friend Sub New(owner As TileContainer)
            _Owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As BaseTile
            Get
                Return Me.FirstOrDefault(Function(t) t.Name = name)
            End Get
        End Property

        Protected Overrides Sub OnItemAdded(item As BaseTile)
            If item IsNot Nothing Then item.Owner = _Owner
            _Owner.RefreshIfActive()
        End Sub

        Protected Overrides Sub OnItemRemoved(item As BaseTile)
            If item IsNot Nothing AndAlso item.Owner Is _Owner Then item.Owner = Nothing
            _Owner.RefreshIfActive()
        End Sub
    End Class

    ''' <summary>The settings of a TileContainer; ItemSize is the side of a medium tile in pixels.</summary>
    Public Class TileContainerProperties
        Inherits ContentContainerProperties
        Implements ITileContainerProperties

        Public Property ItemSize As Integer = 120 Implements ITileContainerProperties.ItemSize
        Public Property ColumnCount As Integer
        Public Property RowCount As Integer
        Public Property AllowDrag As DevExpress.Utils.DefaultBoolean
        Public Property AllowDragTilesBetweenGroups As DevExpress.Utils.DefaultBoolean
        Public Property AllowItemHover As DevExpress.Utils.DefaultBoolean
        Public Property AllowSelectedItem As DevExpress.Utils.DefaultBoolean
        Public Property ItemCheckMode As TileItemCheckMode
        Public Property ItemPadding As Padding
        Public Property IndentBetweenGroups As Integer = 20
        Public Property LargeItemWidth As Integer
        Public Property IndentBetweenItems As Integer = 8
        Public Property Padding As Padding
        Public Property ShowGroupText As DevExpress.Utils.DefaultBoolean
        Public Property ShowText As DevExpress.Utils.DefaultBoolean
        Public Property HorizontalContentAlignment As DevExpress.Utils.HorzAlignment
        Public Property VerticalContentAlignment As DevExpress.Utils.VertAlignment

        Public ReadOnly Property ActualColumnCount As Integer
            Get
                Return If(ColumnCount > 0, ColumnCount, 0)
            End Get
        End Property
    End Class

    Public Class TileContainerInfo
        Public ReadOnly Property TileControl As New TileControl
    End Class

    ''' <summary>A screen of tiles, grouped by Tile.Group; clicking a tile activates its ActivationTarget or Document.</summary>
    Public Class TileContainer
        Inherits BaseContentContainer

        Private ReadOnly _Items As TileCollection
        Private ReadOnly _Properties As New TileContainerProperties

        Public Event Click As TileClickEventHandler
        Public Event Press As TileEventHandler

        Public Sub New()
            _Items = New TileCollection(Me)
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
            _Items = New TileCollection(Me)
        End Sub

        Public Sub New(defaultProperties As ITileContainerProperties)
            _Items = New TileCollection(Me)
            If defaultProperties IsNot Nothing Then
                _Properties.ItemSize = defaultProperties.ItemSize
                _Properties.Margin = defaultProperties.Margin
                _Properties.Orientation = defaultProperties.Orientation
                _Properties.ShowCaption = defaultProperties.ShowCaption
            End If
        End Sub

        Public ReadOnly Property Items As TileCollection
            Get
                Return _Items
            End Get
        End Property

        Public ReadOnly Property Properties As TileContainerProperties
            Get
                Return _Properties
            End Get
        End Property

        Public ReadOnly Property AppearanceItem As New TileItemAppearances

        ''' <summary>What the container knows of how it is drawn: the tiles are plain buttons, so its TileControl holds no items.</summary>
        Public ReadOnly Property Info As New TileContainerInfo

        ''' <summary>The place of the container among its parent's screens.</summary>
        Public Property Position As Integer

        ''' <summary>Gives the tile an id; tiles are shown in the order of their ids.</summary>
        Public Sub SetID(tile As BaseTile, id As Integer)
            If tile Is Nothing Then Return
            tile.Id = id
            RefreshIfActive()
        End Sub

        ''' <summary>A container activated when the container itself is the target of a tile of another screen.</summary>
        Public Property ActivationTarget As IContentContainer

        Public ReadOnly Property CheckedTiles As BaseTile()
            Get
                Return _Items.Where(Function(t) t.Checked).ToArray()
            End Get
        End Property

        ''' <summary>Runs the user's click on a tile: Press and Click fire, then (unless handled) the tile's target is activated.</summary>
        Public Sub PerformClick(tile As BaseTile)
            If tile Is Nothing OrElse Not tile.Enabled Then Return
            RaiseEvent Press(Me, New TileEventArgs(tile))
            Dim e As New TileClickEventArgs(tile)
            tile.RaiseClick(e)
            RaiseEvent Click(Me, e)
            If e.Handled OrElse OwnerView Is Nothing Then Return
            If tile.ActivationTarget IsNot Nothing Then
                If tile.ActivationTarget.Parent Is Nothing AndAlso tile.ActivationTarget IsNot Me Then tile.ActivationTarget.Parent = Me
                OwnerView.ActivateContainer(tile.ActivationTarget)
            ElseIf tile.Document IsNot Nothing Then
                OwnerView.ActivateDocument(tile.Document, Me)
            End If
        End Sub

        ''' <summary>Runs the user's check gesture (a right click) on a tile, as ItemCheckMode allows.</summary>
        Public Sub PerformCheck(tile As BaseTile)
            If tile Is Nothing OrElse Not tile.Enabled OrElse tile.Properties.AllowCheck = DevExpress.Utils.DefaultBoolean.False Then Return
            Select Case _Properties.ItemCheckMode
                Case TileItemCheckMode.Single
                    For Each t In _Items
                        If t IsNot tile Then t.Checked = False
                    Next
                    tile.Checked = Not tile.Checked
                Case TileItemCheckMode.Multiple, TileItemCheckMode.Default
                    tile.Checked = Not tile.Checked
            End Select
        End Sub

        Private Function TileSize(tile As BaseTile) As Size
            Dim unit = Math.Max(30, _Properties.ItemSize)
            Select Case tile.Properties.ItemSize
                Case TileItemSize.Small
                    Return New Size(unit \ 2 - 4, unit \ 2 - 4)
                Case TileItemSize.Wide
                    Return New Size(unit * 2 + 8, unit)
                Case TileItemSize.Large
                    Return New Size(unit * 2 + 8, unit * 2 + 8)
                Case Else
                    Return New Size(unit, unit)
            End Select
        End Function

        Friend Overrides Function CreateContent(view As WindowsUIView) As Control
            Dim outer As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .WrapContents = False,
                                                   .FlowDirection = If(_Properties.Orientation = Orientation.Vertical, FlowDirection.TopDown, FlowDirection.LeftToRight),
                                                   .Padding = If(_Properties.Padding = Padding.Empty, New Padding(20), _Properties.Padding)}
            Dim showGroupText = _Properties.ShowGroupText <> DevExpress.Utils.DefaultBoolean.False
            Dim ordered = _Items.Where(Function(t) t.Visible).Select(Function(t, i) New With {.T = t, .I = i}).OrderBy(Function(x) If(x.T.Id >= 0, x.T.Id, x.I)).Select(Function(x) x.T)
            For Each grp In ordered.GroupBy(Function(t) If(t.Group, ""))
                Dim column As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True, .WrapContents = False,
                                                        .Margin = New Padding(0, 0, _Properties.IndentBetweenGroups, 0)}
                If showGroupText AndAlso grp.Key <> "" Then column.Controls.Add(New Label With {.Text = grp.Key, .AutoSize = True, .Font = New Font(Control.DefaultFont.FontFamily, 12, FontStyle.Bold)})
                Dim tiles As New FlowLayoutPanel With {.FlowDirection = FlowDirection.LeftToRight, .AutoSize = True, .WrapContents = True,
                                                       .MaximumSize = New Size(Math.Max(_Properties.ItemSize, 30) * If(_Properties.ColumnCount > 0, _Properties.ColumnCount, 3) + 60, 0)}
                For Each t In grp
                    Dim tile = t
                    Dim btn As New CheckBox With {.Appearance = Appearance.Button, .AutoCheck = False, .Checked = t.Checked, .Enabled = t.Enabled,
                                                  .Size = TileSize(t), .Text = If(_Properties.ShowText = DevExpress.Utils.DefaultBoolean.False, "", t.DisplayText()),
                                                  .Image = t.DisplayImage(), .TextImageRelation = TextImageRelation.ImageAboveText,
                                                  .TextAlign = ContentAlignment.BottomLeft, .FlatStyle = FlatStyle.Flat, .Tag = t,
                                                  .Margin = New Padding(_Properties.IndentBetweenItems \ 2), .Name = t.Name,
                                                  .BackColor = Color.SteelBlue, .ForeColor = Color.White}
                    Dim normal = If(t.Appearances.Normal.BackColor = Color.Empty, AppearanceItem.Normal, t.Appearances.Normal)
                    If normal.BackColor <> Color.Empty Then btn.BackColor = normal.BackColor
                    If normal.ForeColor <> Color.Empty Then btn.ForeColor = normal.ForeColor
                    If normal.Font IsNot Nothing AndAlso normal.Options.UseFont Then btn.Font = normal.Font
                    AddHandler tile.CheckedChanged, Sub() btn.Checked = tile.Checked
                    AddHandler btn.Click, Sub() PerformClick(tile)
                    AddHandler btn.MouseUp, Sub(sender As Object, me2 As MouseEventArgs)
                                                If me2.Button = MouseButtons.Right Then PerformCheck(tile)
                                            End Sub
                    tiles.Controls.Add(btn)
                Next
                ' The group's size is fixed from the wrapped rows, so the column that holds it is tall enough for all of them.
                tiles.Size = tiles.GetPreferredSize(New Size(tiles.MaximumSize.Width, 0))
                tiles.AutoSize = False
                column.Controls.Add(tiles)
                outer.Controls.Add(column)
            Next
            Return outer
        End Function
    End Class

End Namespace
