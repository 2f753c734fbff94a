' Stand-in for DevExpress.XtraEditors.BaseEdit, TextEdit and ButtonEdit: a control holding a plain Windows Forms text box.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Interface IStyleController
    End Interface

    Public Enum ImageLocation
        [Default]
        TopCenter
        TopLeft
        TopRight
        MiddleCenter
        MiddleLeft
        MiddleRight
        BottomCenter
        BottomLeft
        BottomRight
    End Enum

    Public Enum ImageAlignToText
        None
        LeftTop
        LeftCenter
        LeftBottom
        RightTop
        RightCenter
        RightBottom
        TopLeft
        TopCenter
        TopRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum

    ''' The base of every editor: keeps EditValue, raises EditValueChanging/EditValueChanged, shows the value through its inner control.
    Public Class BaseEdit
        Inherits Control

        ''' <summary>
        ''' Errors show through one shared Windows Forms ErrorProvider, which puts its icon beside
        ''' the control; DevExpress instead draws the ErrorText icon inside the editor's own box.
        ''' </summary>
        Private Shared ReadOnly _errors As New ErrorProvider()
        Private _editValue As Object
        Private _errorText As String = ""
        Private ReadOnly _properties As RepositoryItem
        Private _updating As Integer

        Public Sub New()
            _properties = CreateRepositoryItem()
            _properties.OwnerEdit = Me
            SetStyle(ControlStyles.Selectable, True)
            Size = New Size(100, 20)
            AddHandler DataBindings.CollectionChanged, AddressOf OnDataBindingsChanged
        End Sub

        ''' A binding added while the editor is already on a shown form shows its value at once (Mono waits for the next move).
        Private Sub OnDataBindingsChanged(sender As Object, e As CollectionChangeEventArgs)
            Dim b = TryCast(e.Element, Binding)
            If e.Action <> CollectionChangeAction.Add OrElse b Is Nothing OrElse Not IsHandleCreated Then Return
            BeginInvoke(New MethodInvoker(Sub() If b.IsBinding Then b.ReadValue()))
        End Sub

        Protected Overridable Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItem()
        End Function

        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return _properties
            End Get
        End Property

        ''' <summary>
        ''' StyleController, ToolTip, SuperTip, ToolTipController, MenuManager and
        ''' AutoSizeInLayoutControl are only stored here and change nothing the editor shows,
        ''' whereas in DevExpress they set its look, tooltips, context menu and layout sizing.
        ''' </summary>
        Public Property StyleController As IStyleController
        Public Property EnterMoveNextControl As Boolean
        Public Property IsModified As Boolean
        Public Property OldEditValue As Object
        Public Property SuperTip As SuperToolTip
        Public Property ToolTip As String
        Public Property AutoSizeInLayoutControl As Boolean
        Public Property ToolTipController As ToolTipController
        Public Property MenuManager As Object
        ''' <summary>
        ''' BorderStyle is stored only; the box hosted by TextEdit keeps the FixedSingle border it
        ''' is created with, while DevExpress draws the border this style names.
        ''' </summary>
        Public Property BorderStyle As BorderStyles

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event CustomDisplayText As CustomDisplayTextEventHandler
        Public Event Modified As EventHandler

        Public Property [ReadOnly] As Boolean
            Get
                Return _properties.ReadOnly
            End Get
            Set(value As Boolean)
                _properties.ReadOnly = value
            End Set
        End Property

        <Bindable(True)>
        Public Overridable Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                SetEditValue(value, False)
            End Set
        End Property

        ''' Sets the value; fromUser leaves the inner control's text as the user typed it.
        Protected Overloads Sub SetEditValue(value As Object, fromUser As Boolean)
            If Object.Equals(value, _editValue) Then Return
            Dim e As New ChangingEventArgs(_editValue, value)
            RaiseEvent EditValueChanging(Me, e)
            _properties.RaiseEditValueChanging(Me, e)
            If e.Cancel Then
                UpdateInnerControl()
                Return
            End If
            OldEditValue = _editValue
            _editValue = e.NewValue
            If fromUser Then
                IsModified = True
                RaiseEvent Modified(Me, EventArgs.Empty)
            Else
                UpdateInnerControl()
            End If
            OnEditValueChanged()
            OnTextChanged(EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnEditValueChanged()
            RaiseEditValueChanged()
        End Sub

        Public Sub RaiseEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            _properties.RaiseEditValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' True while the inner control is filled from EditValue (its change events are then not the user's).
        Protected ReadOnly Property IsUpdating As Boolean
            Get
                Return _updating > 0
            End Get
        End Property

        Protected Sub UpdateInnerControl()
            _updating += 1
            Try
                UpdateDisplay()
            Finally
                _updating -= 1
            End Try
        End Sub

        ''' Shows EditValue in the inner control.
        Protected Overridable Sub UpdateDisplay()
            Invalidate()
        End Sub

        ''' Called when a setting of Properties changes.
        Protected Friend Overridable Sub OnPropertiesChanged()
            UpdateInnerControl()
        End Sub

        Public Overridable Function GetDisplayText(value As Object) As String
            Dim text = _properties.GetDisplayText(value)
            Dim e As New CustomDisplayTextEventArgs(value, text)
            RaiseEvent CustomDisplayText(Me, e)
            Return e.DisplayText
        End Function

        Public Overrides Property Text As String
            Get
                Return GetDisplayText(_editValue)
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property

        Public Property ErrorText As String
            Get
                Return _errorText
            End Get
            Set(value As String)
                _errorText = If(value, "")
                _errors.SetError(Me, _errorText)
            End Set
        End Property

        Public ReadOnly Property IsEditorActive As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property

        ''' True while the editor or its inner control has the focus.
        Public Shadows ReadOnly Property Focused As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property

        Public ReadOnly Property EditorContainsFocus As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property

        Public ReadOnly Property BindingManager As BindingManagerBase
            Get
                If DataBindings.Count = 0 Then Return Nothing
                Return DataBindings(0).BindingManagerBase
            End Get
        End Property

        ''' Runs the editor's validation as leaving it does; False when a handler cancels.
        Public Overridable Function DoValidate() As Boolean
            Dim e As New CancelEventArgs()
            OnValidating(e)
            If e.Cancel Then Return False
            OnValidated(EventArgs.Empty)
            Return True
        End Function

        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            MyBase.OnValidating(e)
            _properties.RaiseValidating(Me, e)
        End Sub

        Public Sub RefreshEditValue()
            UpdateInnerControl()
        End Sub

        Public Overridable Sub SelectAll()
        End Sub

        Public Overridable Sub Reset()
            EditValue = Nothing
        End Sub

        Public Sub SendKey(e As KeyEventArgs)
            OnKeyDown(e)
        End Sub

        ''' Wires a hosted control's keys, focus and clicks to the editor's own events.
        Protected Sub HookInner(inner As Control)
            AddHandler inner.KeyDown, Sub(s, e)
                                          OnKeyDown(e)
                                          If Not e.Handled AndAlso e.KeyCode = Keys.Enter AndAlso EnterMoveNextControl Then
                                              Parent?.SelectNextControl(Me, True, True, True, True)
                                              e.Handled = True
                                          End If
                                      End Sub
            AddHandler inner.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler inner.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler inner.Click, Sub(s, e) OnClick(e)
            AddHandler inner.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler inner.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler inner.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler inner.GotFocus, Sub(s, e) OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            _properties.RaiseKeyDown(Me, e)
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e)
            _properties.RaiseEnter(Me, e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            _properties.RaiseLeave(Me, e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            _properties.RaiseClick(Me, e)
        End Sub
    End Class

    ''' A text editor: EditValue is what the user typed.
    Public Class TextEdit
        Inherits BaseEdit

        Protected ReadOnly Box As Mask.MaskBox

        Public Sub New()
            Box = New Mask.MaskBox() With {.Dock = DockStyle.Fill, .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle}
            Controls.Add(Box)
            HookInner(Box)
            AddHandler Box.TextChanged, AddressOf OnBoxTextChanged
            AddHandler Box.Leave, Sub() If Not IsUpdating AndAlso Not Box.ReadOnly Then UpdateInnerControl()
            AddHandler Box.Enter, Sub() ShowEditText()
            OnPropertiesChanged()
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTextEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property

        Private Sub OnBoxTextChanged(sender As Object, e As EventArgs)
            If IsUpdating OrElse Box.ReadOnly Then Return
            SetEditValue(ParseEditText(Box.Text), True)
        End Sub

        ''' Turns what the user typed into EditValue.
        Protected Overridable Function ParseEditText(text As String) As Object
            If text = "" AndAlso TypeOf EditValue IsNot String AndAlso EditValue IsNot Nothing Then Return Nothing
            Dim mask = Properties.Mask
            If mask.MaskType = XtraEditors.Mask.MaskType.Numeric Then
                Dim d As Decimal
                If Decimal.TryParse(text, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, d) Then Return d
                Return If(text = "", Nothing, EditValue)
            ElseIf mask.MaskType = XtraEditors.Mask.MaskType.DateTime OrElse mask.MaskType = XtraEditors.Mask.MaskType.DateTimeAdvancingCaret Then
                Dim dt As DateTime
                If DateTime.TryParse(text, dt) Then Return dt
                Return If(text = "", Nothing, EditValue)
            End If
            Return text
        End Function

        ''' The text the box shows while the user edits.
        Protected Overridable Function GetEditText(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If Properties.EditFormat.FormatType <> FormatType.None AndAlso Properties.EditFormat.FormatString <> "" Then Return Properties.EditFormat.GetDisplayText(value)
            If TypeOf value Is String Then Return CStr(value)
            Return GetDisplayText(value)
        End Function

        Private Sub ShowEditText()
            If Box.ReadOnly Then Return
            _showingEditText = True
            UpdateInnerControl()
            _showingEditText = False
        End Sub
        Private _showingEditText As Boolean

        Protected Overrides Sub UpdateDisplay()
            Dim t = If(Box.Focused OrElse _showingEditText, GetEditText(EditValue), GetDisplayText(EditValue))
            If Box.Text <> t Then Box.Text = t
        End Sub

        Protected Friend Overrides Sub OnPropertiesChanged()
            If Box Is Nothing Then Return
            Box.ReadOnly = Properties.ReadOnly OrElse IsTextReadOnly()
            Box.UseSystemPasswordChar = Properties.UseSystemPasswordChar
            Box.PasswordChar = Properties.PasswordChar
            If Properties.MaxLength > 0 Then Box.MaxLength = Properties.MaxLength
            Box.CharacterCasing = Properties.CharacterCasing
            MyBase.OnPropertiesChanged()
        End Sub

        Protected Overridable Function IsTextReadOnly() As Boolean
            Return False
        End Function

        Public Overrides Sub SelectAll()
            Box.SelectAll()
        End Sub

        Public Property SelectionStart As Integer
            Get
                Return Box.SelectionStart
            End Get
            Set(value As Integer)
                Box.SelectionStart = value
            End Set
        End Property

        Public Property SelectionLength As Integer
            Get
                Return Box.SelectionLength
            End Get
            Set(value As Integer)
                Box.SelectionLength = value
            End Set
        End Property

        Public Property SelectedText As String
            Get
                Return Box.SelectedText
            End Get
            Set(value As String)
                Box.SelectedText = value
            End Set
        End Property

        Public Sub ScrollToCaret()
            Box.ScrollToCaret()
        End Sub

        Public Sub DeselectAll()
            Box.SelectionLength = 0
        End Sub

        Public ReadOnly Property MaskBox As Mask.MaskBox
            Get
                Return Box
            End Get
        End Property

        Public Overrides Property Font As Font
            Get
                Return MyBase.Font
            End Get
            Set(value As Font)
                MyBase.Font = value
                Box.Font = value
            End Set
        End Property

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If Not Box.Focused Then Box.Focus()
        End Sub
    End Class

    ''' A text editor with buttons beside the text; a click raises ButtonClick.
    Public Class ButtonEdit
        Inherits TextEdit

        Private ReadOnly _buttonPanel As FlowLayoutPanel

        Public Sub New()
            _buttonPanel = New FlowLayoutPanel() With {.Dock = DockStyle.Right, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink,
                                                        .WrapContents = False, .Margin = Padding.Empty, .Padding = Padding.Empty}
            Controls.Add(_buttonPanel)
            BuildButtons()
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemButtonEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Protected Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            BuildButtons()
        End Sub

        ''' <summary>
        ''' HideTextEditor only makes the text read-only here and the text stays visible, whereas
        ''' DevExpress hides the text area and leaves just the buttons.
        ''' </summary>
        Protected Overrides Function IsTextReadOnly() As Boolean
            Return Properties.TextEditStyle <> TextEditStyles.Standard
        End Function

        Private Sub BuildButtons()
            If _buttonPanel Is Nothing Then Return
            _buttonPanel.Controls.Clear()
            For Each eb In Properties.Buttons
                If Not eb.Visible Then Continue For
                ' Each visible button becomes a flat Windows Forms Button on the panel docked at
                ' the right, so IsLeft is ignored and no button goes left of the text as in
                ' DevExpress. Width is eb.Width when above 0, else the caption's measured width
                ' plus 12, else 22, and height is fixed at 20.
                Dim b As New Button() With {.Text = eb.DisplayText(), .Image = eb.ImageOptions.Image, .Enabled = eb.Enabled, .Tag = eb,
                                            .Width = If(eb.Width > 0, eb.Width, If(eb.Caption <> "", TextRenderer.MeasureText(eb.Caption, Font).Width + 12, 22)),
                                            .Height = 20, .Margin = Padding.Empty, .FlatStyle = FlatStyle.Flat, .TabStop = False}
                AddHandler b.Click, Sub(s, e) PerformClick(CType(CType(s, Button).Tag, EditorButton))
                _buttonPanel.Controls.Add(b)
            Next
        End Sub

        ''' What a click on one of the buttons does.
        Public Overridable Sub PerformClick(button As EditorButton)
            If button Is Nothing OrElse Not button.Enabled Then Return
            Dim e As New ButtonPressedEventArgs(button)
            ' Both events fire here, one right after the other on the same click; in DevExpress
            ' ButtonPressed fires when the mouse button goes down and ButtonClick only when the
            ' click completes.
            RaiseEvent ButtonPressed(Me, e)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(Me, e)
        End Sub
    End Class

End Namespace
