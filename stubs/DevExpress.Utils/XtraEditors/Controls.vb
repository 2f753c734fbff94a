' Stand-in for DevExpress.XtraEditors.Controls: editor buttons, event arguments and option enums.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Glyph
        Close
        Right
        Left
        Up
        Down
        Ellipsis
        Delete
        OK
        Plus
        Minus
        Redo
        Undo
        Combo
        SpinUp
        SpinDown
        SpinRight
        SpinLeft
        Separator
        Clear
        Search
        DropDown
    End Enum

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum EditValueChangedFiringMode
        [Default]
        Buffered
        Delayed
    End Enum

    Public Enum ShowDropDown
        SingleClick
        DoubleClick
        Never
    End Enum

    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
        StretchHorizontal
        StretchVertical
        Squeeze
    End Enum

    Public Enum PictureStoreMode
        [Default]
        [Object]
        ByteArray
        Image
    End Enum

    Public Enum CameraMenuItemVisibility
        Auto
        Always
        Never
    End Enum

    Public Enum CheckBoxStyle
        [Default]
        Standard
        Radio
        Custom
        SvgCheckBox1
        SvgCheckBox2
        SvgToggle1
        SvgToggleSwitch1
        SvgToggleSwitch3Style
        SvgFlag1
        SvgStar1
        SvgHeart1
    End Enum

    Public Enum StyleIndeterminate
        Unchecked
        Checked
        Inactive
        InactiveChecked
    End Enum

    Public Enum CalendarSelectionBehavior
        [Default]
        Simple
        OutlookStyle
    End Enum

    Public Enum CalendarInactiveDaysVisibility
        [Default]
        Hidden
        Visible
    End Enum

    Public Enum NullStyle
        Inactive
        Grayed
        Unchecked
    End Enum

    Public Class EditorButtonImageOptions
        Inherits DevExpress.Utils.ImageOptions
    End Class

    Public Class EditorButton
        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Sub New(kind As ButtonPredefines, image As Image)
            Me.New(kind, image, Nothing)
        End Sub

        ''' The button's image (ImageOptions.Image).
        Public Property Image As Image
            Get
                Return ImageOptions.Image
            End Get
            Set(value As Image)
                ImageOptions.Image = value
            End Set
        End Property

        Public Sub New(kind As ButtonPredefines, image As Image, superTip As SuperToolTip)
            Me.Kind = kind
            ImageOptions.Image = image
            Me.SuperTip = superTip
        End Sub

        ''' <summary>
        ''' The four appearance arguments and toolTipAnchor are ignored, so Appearance stays a fresh
        ''' AppearanceObject, whereas DevExpress keeps what is passed in.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut,
                       appearance As AppearanceObject, appearanceHovered As AppearanceObject, appearancePressed As AppearanceObject, appearanceDisabled As AppearanceObject,
                       toolTip As String, tag As Object, superTip As SuperToolTip, toolTipAnchor As ToolTipAnchor)
            Me.Kind = kind
            Me.Caption = caption
            Me.Width = width
            Me.Enabled = enabled
            Me.Visible = visible
            Me.IsLeft = isLeft
            If imageOptions IsNot Nothing Then _imageOptions = imageOptions
            Me.Shortcut = shortcut
            Me.ToolTip = toolTip
            Me.Tag = tag
            Me.SuperTip = superTip
        End Sub

        ''' <summary>
        ''' imageLocation, enableImageTransparency and the appearance arguments have no effect here;
        ''' only image is kept, through ImageOptions.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageLocation As DevExpress.XtraEditors.ImageLocation, image As Image, shortcut As KeyShortcut,
                       appearance As AppearanceObject, appearanceHovered As AppearanceObject, appearancePressed As AppearanceObject, appearanceDisabled As AppearanceObject,
                       toolTip As String, tag As Object, superTip As SuperToolTip, enableImageTransparency As Boolean)
            Me.New(kind, caption, width, enabled, visible, isLeft, Nothing, shortcut, appearance, appearanceHovered, appearancePressed, appearanceDisabled, toolTip, tag, superTip, ToolTipAnchor.Default)
            ImageOptions.Image = image
        End Sub

        Private _imageOptions As New EditorButtonImageOptions()
        Private _kind As ButtonPredefines
        Private _caption As String = ""
        Private _visible As Boolean = True
        Private _enabled As Boolean = True

        Public ReadOnly Property ImageOptions As EditorButtonImageOptions
            Get
                Return _imageOptions
            End Get
        End Property

        Public Property Kind As ButtonPredefines
            Get
                Return _kind
            End Get
            Set(value As ButtonPredefines)
                _kind = value
                OnChanged()
            End Set
        End Property

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                OnChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                OnChanged()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                OnChanged()
            End Set
        End Property

        Public Property Width As Integer = -1
        Public Property IsLeft As Boolean
        ''' <summary>
        ''' Shortcut is stored only, so pressing that key in the editor clicks nothing, unlike
        ''' DevExpress, which performs a click of the button.
        ''' </summary>
        Public Property Shortcut As KeyShortcut
        Public Property ToolTip As String
        Public Property Tag As Object
        Public Property SuperTip As SuperToolTip
        Public Property IsDefaultButton As Boolean
        Public ReadOnly Property Appearance As New AppearanceObject()

        Public Property Collection As EditorButtonCollection

        Public ReadOnly Property Index As Integer
            Get
                Return If(Collection Is Nothing, -1, Collection.IndexOf(Me))
            End Get
        End Property

        Private Sub OnChanged()
            Collection?.RaiseChanged()
        End Sub

        ''' The text the plain button shows.
        Friend Function DisplayText() As String
            ' Characters stand in for the skin glyphs DevExpress draws for predefined kinds; a
            ' non-empty caption is used first, and kinds with no case here, such as Glyph and
            ' Separator, give an empty string.
            If Not String.IsNullOrEmpty(_caption) Then Return _caption
            Select Case _kind
                Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.Down, ButtonPredefines.SpinDown : Return "▾"
                Case ButtonPredefines.Up, ButtonPredefines.SpinUp : Return "▴"
                Case ButtonPredefines.Delete, ButtonPredefines.Close, ButtonPredefines.Clear : Return "×"
                Case ButtonPredefines.Ellipsis : Return "…"
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.OK : Return "✓"
                Case ButtonPredefines.Left, ButtonPredefines.SpinLeft : Return "◂"
                Case ButtonPredefines.Right, ButtonPredefines.SpinRight : Return "▸"
                Case ButtonPredefines.Redo : Return "↻"
                Case ButtonPredefines.Undo : Return "↺"
                Case ButtonPredefines.Search : Return "?"
                Case Else : Return ""
            End Select
        End Function
    End Class

    Public Class EditorButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of EditorButton)

        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub

        Friend Sub RaiseChanged()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            item.Collection = Me
            MyBase.InsertItem(index, item)
            RaiseChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseChanged()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As EditorButton)
            item.Collection = Me
            MyBase.SetItem(index, item)
            RaiseChanged()
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class ChangingEventArgs
        Inherits CancelEventArgs
        Public Sub New(oldValue As Object, newValue As Object)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub
        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
    End Class

    Public Delegate Sub ChangingEventHandler(sender As Object, e As ChangingEventArgs)

    Public Class CustomDisplayTextEventArgs
        Inherits EventArgs
        Public Sub New(value As Object, displayText As String)
            Me.Value = value
            Me.DisplayText = displayText
        End Sub
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
    End Class

    Public Delegate Sub CustomDisplayTextEventHandler(sender As Object, e As CustomDisplayTextEventArgs)

    Public Class ConvertEditValueEventArgs
        Inherits EventArgs
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Property Value As Object
        Public Property Handled As Boolean
    End Class

    Public Class SpinEventArgs
        Inherits EventArgs
        Public Sub New(isSpinUp As Boolean)
            Me.IsSpinUp = isSpinUp
        End Sub
        Public ReadOnly Property IsSpinUp As Boolean
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub SpinEventHandler(sender As Object, e As SpinEventArgs)

    Public Class CloseUpEventArgs
        Inherits EventArgs
        Public Sub New(value As Object, accept As Boolean)
            Me.Value = value
            Me.AcceptValue = accept
        End Sub
        Public Property Value As Object
        Public Property AcceptValue As Boolean
    End Class

    Public Delegate Sub CloseUpEventHandler(sender As Object, e As CloseUpEventArgs)

    Public Class ClosedEventArgs
        Inherits EventArgs
        Public Sub New(closeMode As PopupCloseMode)
            Me.CloseMode = closeMode
        End Sub
        Public ReadOnly Property CloseMode As PopupCloseMode
    End Class

    Public Delegate Sub ClosedEventHandler(sender As Object, e As ClosedEventArgs)

    Public Enum PopupCloseMode
        Normal
        Cancel
        Immediate
        ButtonClick
        CloseUpKey
    End Enum

    Public Class BeforeShowMenuEventArgs
        Inherits EventArgs
        Public Sub New(menu As DevExpress.Utils.Menu.DXPopupMenu)
            Me.Menu = menu
        End Sub
        Public ReadOnly Property Menu As DevExpress.Utils.Menu.DXPopupMenu
        Public Property RestoreMenu As Boolean
    End Class

    Public Delegate Sub BeforeShowMenuEventHandler(sender As Object, e As BeforeShowMenuEventArgs)

    Public Class PopupSelectionChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class ItemCheckEventArgs
        Inherits EventArgs
        Public Sub New(index As Integer, state As CheckState)
            Me.Index = index
            Me.State = state
        End Sub
        Public ReadOnly Property Index As Integer
        Public ReadOnly Property State As CheckState
    End Class

    Public Delegate Sub ItemCheckEventHandler(sender As Object, e As ItemCheckEventArgs)

End Namespace

Namespace DevExpress.Utils

    Public Class KeyShortcut
        Public Sub New()
            Me.New(Keys.None)
        End Sub
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As Keys
        Public Shared ReadOnly Property Empty As New KeyShortcut()
    End Class

End Namespace
