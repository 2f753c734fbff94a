' Stand-in for DevExpress XtraBars bars (BarManager, Bar, BarItem and its kinds, BarDockControl): plain Windows Forms tool strips.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    <Flags>
    Public Enum BarCanDockStyle
        Floating = 1
        Left = 2
        Top = 4
        Right = 8
        Bottom = 16
        Standalone = 32
        All = 63
    End Enum

    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum

    Public Enum BarLinkUserDefines
        None
        PaintStyle
    End Enum

    Public Enum CheckBoxVisibility
        None
        BeforeText
        AfterText
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs

        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As BarItem
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarItemImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
        Public Property SvgImageSize As Size
        Public Property ImageIndex As Integer = -1
    End Class

    ''' <summary>A command of the bars; ItemClick fires when the user clicks one of its links.</summary>
    Public Class BarItem
        Inherits Component

        Private ReadOnly _ImageOptions As New BarItemImageOptions
        Private _Caption As String
        Private _Enabled As Boolean = True
        Private _Visible As Boolean = True

        Public Event ItemClick As ItemClickEventHandler
        Friend Event Changed As EventHandler

        Public Sub New()
        End Sub

        Public Property Id As Integer
        Public Property Name As String
        Public Property Tag As Object
        Public Property Hint As String
        Public Property RibbonStyle As Ribbon.RibbonItemStyles = Ribbon.RibbonItemStyles.All
        Public Property Manager As BarManager

        Public ReadOnly Property ImageOptions As BarItemImageOptions
            Get
                Return _ImageOptions
            End Get
        End Property

        Public Property Glyph As Image
            Get
                Return _ImageOptions.Image
            End Get
            Set(value As Image)
                _ImageOptions.Image = value
                OnChanged()
            End Set
        End Property

        Public Property Caption As String
            Get
                Return _Caption
            End Get
            Set(value As String)
                _Caption = value
                OnChanged()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _Enabled
            End Get
            Set(value As Boolean)
                _Enabled = value
                OnChanged()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                ' Only Always or Never is ever read back. OnlyInCustomizing and OnlyInRuntime
                ' count as visible and are then reported as Always, whereas DevExpress keeps the
                ' value that was set.
                Return If(_Visible, BarItemVisibility.Always, BarItemVisibility.Never)
            End Get
            Set(value As BarItemVisibility)
                _Visible = value <> BarItemVisibility.Never
                OnChanged()
            End Set
        End Property

        Friend ReadOnly Property IsVisible As Boolean
            Get
                Return _Visible
            End Get
        End Property

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Sub PerformClick()
            OnClick()
        End Sub

        Protected Overridable Sub OnClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub

        ''' <summary>The tool-strip item that shows the item; the item keeps it up to date.</summary>
        Friend Overridable Function CreateStripItem(paintStyle As BarItemPaintStyle) As ToolStripItem
            Dim ti As New ToolStripButton
            Bind(ti, paintStyle)
            AddHandler ti.Click, Sub() OnClick()
            Return ti
        End Function

        Friend Sub Bind(ti As ToolStripItem, paintStyle As BarItemPaintStyle)
            Dim apply = Sub()
                            ti.Text = _Caption
                            ti.Image = _ImageOptions.Image
                            ti.Enabled = _Enabled
                            ti.Visible = _Visible
                            ti.ToolTipText = Hint
                            ti.DisplayStyle = If(paintStyle = BarItemPaintStyle.CaptionGlyph OrElse ti.Image Is Nothing, ToolStripItemDisplayStyle.ImageAndText, ToolStripItemDisplayStyle.Image)
                        End Sub
            apply()
            AddHandler Changed, Sub() apply()
        End Sub
    End Class

    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    Public Class BarStaticItem
        Inherits BarItem

        Friend Overrides Function CreateStripItem(paintStyle As BarItemPaintStyle) As ToolStripItem
            Dim ti As New ToolStripLabel
            Bind(ti, paintStyle)
            Return ti
        End Function
    End Class

    Public Class BarBaseButtonItem
        Inherits BarItem

        Public Property CloseSubMenuOnClick As Boolean = True
    End Class

    Public Class BarButtonItem
        Inherits BarBaseButtonItem
    End Class

    ''' <summary>An item with a checked state that each click toggles.</summary>
    Public Class BarCheckItem
        Inherits BarBaseButtonItem

        Private _Checked As Boolean

        Public Event CheckedChanged As ItemClickEventHandler

        Public Property CheckBoxVisibility As CheckBoxVisibility

        Public Property Checked As Boolean
            Get
                Return _Checked
            End Get
            Set(value As Boolean)
                If _Checked = value Then Return
                _Checked = value
                OnChanged()
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me))
            End Set
        End Property

        Protected Overrides Sub OnClick()
            Checked = Not _Checked
            MyBase.OnClick()
        End Sub

        Friend Overrides Function CreateStripItem(paintStyle As BarItemPaintStyle) As ToolStripItem
            Dim ti As New ToolStripButton With {.CheckOnClick = False, .Checked = _Checked}
            Bind(ti, paintStyle)
            AddHandler Changed, Sub() ti.Checked = _Checked
            AddHandler ti.Click, Sub() OnClick()
            Return ti
        End Function
    End Class

    ''' <summary>The links of a bar, a sub-menu or a group.</summary>
    Public Class BarItemLinkCollection
        Inherits DevExpress.XtraBars.Docking2010.Base.BaseMutableList(Of BarItem)

        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItem
            ' The beginGroup argument is ignored and the item itself is returned. DevExpress
            ' instead returns a new BarItemLink with BeginGroup set, so links added this way get
            ' no separator here.
            Add(item)
            Return item
        End Function
    End Class

    ''' <summary>A drop-down that shows its links.</summary>
    Public Class BarSubItem
        Inherits BarItem

        Private ReadOnly _ItemLinks As New BarItemLinkCollection
        Private ReadOnly _LinksPersistInfo As New LinksInfo

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return _ItemLinks
            End Get
        End Property

        Public ReadOnly Property LinksPersistInfo As LinksInfo
            Get
                Return _LinksPersistInfo
            End Get
        End Property

        Friend Overrides Function CreateStripItem(paintStyle As BarItemPaintStyle) As ToolStripItem
            Dim ti As New ToolStripDropDownButton
            Bind(ti, paintStyle)
            For Each item In _ItemLinks.Concat(_LinksPersistInfo.Select(Function(l) l.Item)).Where(Function(i) i IsNot Nothing).Distinct()
                ti.DropDownItems.Add(item.CreateStripItem(BarItemPaintStyle.CaptionGlyph))
            Next
            Return ti
        End Function
    End Class

    ''' <summary>Several items shown together.</summary>
    Public Class BarButtonGroup
        Inherits BarItem

        Private ReadOnly _ItemLinks As New BarItemLinkCollection

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return _ItemLinks
            End Get
        End Property

        Friend Overrides Function CreateStripItem(paintStyle As BarItemPaintStyle) As ToolStripItem
            ' In this stub a group becomes a single drop-down button. DevExpress shows the group's
            ' items together as buttons.
            Dim ti As New ToolStripDropDownButton
            Bind(ti, paintStyle)
            For Each item In _ItemLinks
                ti.DropDownItems.Add(item.CreateStripItem(BarItemPaintStyle.CaptionGlyph))
            Next
            Return ti
        End Function
    End Class

    ''' <summary>How a bar shows one item.</summary>
    Public Class LinkPersistInfo
        Public Sub New()
        End Sub

        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub

        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            ' The userDefine argument is dropped here, whereas DevExpress stores it on the link
            ' info.
            Me.Item = item
            Me.PaintStyle = paintStyle
        End Sub

        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property PaintStyle As BarItemPaintStyle = BarItemPaintStyle.Standard
    End Class

    Public Class LinksInfo
        Inherits DevExpress.XtraBars.Docking2010.Base.BaseMutableList(Of LinkPersistInfo)
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property DrawSizeGrip As Boolean
        Public Property MultiLine As Boolean
        Public Property UseWholeRow As Boolean
    End Class

    ''' <summary>A tool bar (or main menu, or status bar) of a BarManager, shown as a ToolStrip.</summary>
    Public Class Bar
        Inherits Component

        Private ReadOnly _LinksPersistInfo As New LinksInfo
        Private ReadOnly _ItemLinks As New BarItemLinkCollection
        Private ReadOnly _OptionsBar As New BarOptions
        Private _Visible As Boolean = True
        Private _Strip As ToolStrip

        Public Sub New()
        End Sub

        Public Sub New(manager As BarManager)
            Me.Manager = manager
        End Sub

        Public Property BarName As String
        Public Property Text As String
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property Manager As BarManager

        Public ReadOnly Property LinksPersistInfo As LinksInfo
            Get
                Return _LinksPersistInfo
            End Get
        End Property

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return _ItemLinks
            End Get
        End Property

        Public ReadOnly Property OptionsBar As BarOptions
            Get
                Return _OptionsBar
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return _Visible
            End Get
            Set(value As Boolean)
                _Visible = value
                If _Strip IsNot Nothing Then _Strip.Visible = value
            End Set
        End Property

        ''' <summary>Builds the ToolStrip of the bar.</summary>
        Friend Function CreateStrip(isStatusBar As Boolean) As ToolStrip
            _Strip = If(isStatusBar, New StatusStrip With {.SizingGrip = _OptionsBar.DrawSizeGrip}, New ToolStrip With {.GripStyle = If(_OptionsBar.DrawDragBorder, ToolStripGripStyle.Visible, ToolStripGripStyle.Hidden)})
            _Strip.Text = Text
            _Strip.Name = BarName
            _Strip.Visible = _Visible
            If _OptionsBar.MultiLine Then _Strip.LayoutStyle = ToolStripLayoutStyle.Flow
            For Each link In _LinksPersistInfo
                If link.Item Is Nothing Then Continue For
                If link.BeginGroup AndAlso _Strip.Items.Count > 0 Then _Strip.Items.Add(New ToolStripSeparator)
                _Strip.Items.Add(link.Item.CreateStripItem(link.PaintStyle))
            Next
            For Each item In _ItemLinks
                _Strip.Items.Add(item.CreateStripItem(BarItemPaintStyle.Standard))
            Next
            Return _Strip
        End Function
    End Class

    Public Class BarCollection
        Inherits DevExpress.XtraBars.Docking2010.Base.BaseMutableList(Of Bar)
    End Class

    Public Class BarItemCollection
        Inherits DevExpress.XtraBars.Docking2010.Base.BaseMutableList(Of BarItem)
    End Class

    Public Class BarDockControlCollection
        Inherits DevExpress.XtraBars.Docking2010.Base.BaseMutableList(Of BarDockControl)
    End Class

    ''' <summary>The edge of the form where the bars of one dock style are placed.</summary>
    Public Class BarDockControl
        Inherits Panel

        Public Sub New()
            AutoSize = True
            AutoSizeMode = AutoSizeMode.GrowAndShrink
        End Sub

        Public Property Manager As BarManager
    End Class

    ''' <summary>Places its bars on the Form, each in the BarDockControl of its dock style.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _Bars As New BarCollection
        Private ReadOnly _Items As New BarItemCollection
        Private ReadOnly _DockControls As New BarDockControlCollection
        Private _Form As Control
        Private _Initializing As Boolean
        Private _Built As Boolean

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property AllowCustomization As Boolean = True
        Public Property DockWindowTabFont As Font
        Public Property MaxItemId As Integer
        Public Property MainMenu As Bar
        Public Property StatusBar As Bar

        Public ReadOnly Property Bars As BarCollection
            Get
                Return _Bars
            End Get
        End Property

        Public ReadOnly Property Items As BarItemCollection
            Get
                Return _Items
            End Get
        End Property

        Public ReadOnly Property DockControls As BarDockControlCollection
            Get
                Return _DockControls
            End Get
        End Property

        Public Property Form As Control
            Get
                Return _Form
            End Get
            Set(value As Control)
                _Form = value
                Build()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _Initializing = False
            Build()
        End Sub

        Private Sub Build()
            ' Bars are built only once: when Form is set outside BeginInit/EndInit, or at EndInit.
            ' Bars, links or items added after that never reach the form, unlike DevExpress, which
            ' updates its bars as they change.
            If _Initializing OrElse _Built OrElse _Form Is Nothing Then Return
            _Built = True
            For Each item In _Items
                item.Manager = Me
            Next
            For Each bar In _Bars.OrderBy(Function(b) b.DockRow).ThenBy(Function(b) b.DockCol)
                bar.Manager = Me
                Dim strip = bar.CreateStrip(bar Is StatusBar)
                ' None and Standalone fall back to Top. Unlike DevExpress, no bar here ever floats
                ' or sits in a standalone dock control.
                Dim dock = If(bar.DockStyle = BarDockStyle.Bottom, DockStyle.Bottom, If(bar.DockStyle = BarDockStyle.Left, DockStyle.Left, If(bar.DockStyle = BarDockStyle.Right, DockStyle.Right, DockStyle.Top)))
                strip.Dock = dock
                Dim host As Control = _DockControls.FirstOrDefault(Function(d) d.Dock = dock)
                If host Is Nothing Then host = _Form
                host.Controls.Add(strip)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Localization

    Public Enum BarString
        None
        MoreCommands
        CustomizeButton
    End Enum

    ''' <summary>Gives the bars' texts; an application replaces it through Active.</summary>
    Public Class BarLocalizer
        Private Shared _Active As BarLocalizer

        Public Shared Property Active As BarLocalizer
            Get
                If _Active Is Nothing Then _Active = New BarLocalizer
                Return _Active
            End Get
            Set(value As BarLocalizer)
                _Active = value
            End Set
        End Property

        Public Overridable Function GetLocalizedString(id As BarString) As String
            ' Returns the member's name, such as MoreCommands, rather than the readable caption
            ' DevExpress supplies.
            Return id.ToString()
        End Function
    End Class

End Namespace
