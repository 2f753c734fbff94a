' Stand-in for DevExpress.XtraEditors value editors (SpinEdit, TimeEdit, MemoEdit, CheckEdit, ToggleSwitch, RadioGroup, PictureEdit,
' progress bars, track bars, RatingControl): each holds the matching plain Windows Forms control.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemBaseSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Sub New()
            Buttons.Add(New EditorButton(ButtonPredefines.SpinUp))
            Buttons.Add(New EditorButton(ButtonPredefines.SpinDown))
        End Sub
        ''' <summary>
        ''' AllowMouseWheel is stored but nothing in this stub handles the mouse wheel, so turning
        ''' the wheel never spins the value, unlike DevExpress spin editors, which spin a focused
        ''' editor on each wheel turn while this property is True.
        ''' </summary>
        Public Property AllowMouseWheel As Boolean = True
        Public Event Spin As SpinEventHandler
        Friend Sub RaiseSpin(sender As Object, e As SpinEventArgs)
            RaiseEvent Spin(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemBaseSpinEdit
        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
        Public Property Increment As Decimal = 1D
        Public Property IsFloatValue As Boolean = True
        Public Property AllowNullInput As DefaultBoolean
        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New SpinEdit()
        End Function
    End Class

    Public Enum TimeEditStyle
        SpinButtons
        TouchUI
    End Enum

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemBaseSpinEdit
        Public Property PopupFormSize As Size
        Public Sub New()
            DisplayFormat.FormatType = FormatType.DateTime
            DisplayFormat.FormatString = "T"
            EditFormat.FormatType = FormatType.DateTime
            EditFormat.FormatString = "T"
        End Sub
        Public Property TimeEditStyle As TimeEditStyle
        Public Property ShowDropDown As ShowDropDown
        Public Property TouchUIMinuteIncrement As Integer = 1
        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New TimeEdit()
        End Function
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Public Property ScrollBars As ScrollBars = ScrollBars.Vertical
        Public Property WordWrap As Boolean = True
        Public Property AcceptsReturn As Boolean = True
        Public Property AcceptsTab As Boolean
        Public Property LinesCount As Integer
        Public Event BeforeShowMenu As BeforeShowMenuEventHandler
        Friend Sub RaiseBeforeShowMenu(sender As Object, e As BeforeShowMenuEventArgs)
            RaiseEvent BeforeShowMenu(sender, e)
        End Sub
        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New MemoEdit()
        End Function
    End Class

    Public Class RepositoryItemMemoExEdit
        Inherits RepositoryItemPopupBase
        Public Property ShowIcon As Boolean = True
        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New MemoExEdit()
        End Function
    End Class

    Public Class CheckBoxOptions
        Public Property Style As CheckBoxStyle
        Public Property SvgColorChecked As Color
        Public Property SvgColorUnchecked As Color
        Public Property SvgColorGrayed As Color
        Public Property SvgColorBorder As Color
        Public Property SvgImageSize As Size
    End Class

    Public Class CheckEditImageOptions
        Inherits DevExpress.Utils.ImageOptions
        Public Property ImageChecked As Image
        Public Property ImageUnchecked As Image
        Public Property ImageGrayed As Image
        Public Property SvgImageChecked As Svg.SvgImage
        Public Property SvgImageUnchecked As Svg.SvgImage
        Public Property SvgImageGrayed As Svg.SvgImage
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private _caption As String = ""

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                OwnerEdit?.OnPropertiesChanged()
            End Set
        End Property

        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property ValueGrayed As Object
        Public Property NullStyle As StyleIndeterminate
        Public Property AllowGrayed As Boolean
        Public Property RadioGroupIndex As Integer = -1
        Public Property FullFocusRect As Boolean
        Public Property GlyphAlignment As HorzAlignment
        Public Property CheckStyle As CheckStyles
        Public Property DisplayValueChecked As String
        Public Property DisplayValueUnchecked As String
        Public ReadOnly Property CheckBoxOptions As New CheckBoxOptions()
        Public ReadOnly Property ImageOptions As New CheckEditImageOptions()

        Public Event CheckedChanged As EventHandler
        Public Event CheckStateChanged As EventHandler
        Public Event QueryCheckStateByValue As EventHandler

        Friend Sub RaiseCheckedChanged(sender As Object)
            RaiseEvent CheckedChanged(sender, EventArgs.Empty)
            RaiseEvent CheckStateChanged(sender, EventArgs.Empty)
        End Sub

        ''' The check state that a value stands for.
        Public Function GetCheckState(value As Object) As CheckState
            If ValuesEqual(value, ValueChecked) Then Return CheckState.Checked
            If ValuesEqual(value, ValueUnchecked) Then Return CheckState.Unchecked
            If value Is Nothing OrElse TypeOf value Is DBNull Then
                Return If(NullStyle = StyleIndeterminate.Unchecked, CheckState.Unchecked, CheckState.Indeterminate)
            End If
            If TypeOf value Is Boolean Then Return If(CBool(value), CheckState.Checked, CheckState.Unchecked)
            Return If(AllowGrayed, CheckState.Indeterminate, CheckState.Unchecked)
        End Function

        Public Function GetValueByState(state As CheckState) As Object
            Select Case state
                Case CheckState.Checked : Return ValueChecked
                Case CheckState.Unchecked : Return ValueUnchecked
                Case Else : Return ValueGrayed
            End Select
        End Function

        Private Shared Function ValuesEqual(a As Object, b As Object) As Boolean
            If Object.Equals(a, b) Then Return True
            If a Is Nothing OrElse b Is Nothing OrElse TypeOf a Is DBNull OrElse TypeOf b Is DBNull Then Return False
            Try
                If IsNumeric(a) AndAlso IsNumeric(b) Then Return CDec(a) = CDec(b)
                Return a.ToString() = b.ToString()
            Catch ex As Exception
                Return False
            End Try
        End Function

        Protected Overrides Function FormatValue(editValue As Object) As String
            Return If(GetCheckState(editValue) = CheckState.Checked, If(DisplayValueChecked, "True"), If(DisplayValueUnchecked, "False"))
        End Function

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New CheckEdit()
        End Function
    End Class

    Public Enum CheckStyles
        Standard
        Radio
        UserDefined
    End Enum

    Public Class RepositoryItemToggleSwitch
        Inherits RepositoryItemCheckEdit
        Public Property OnText As String = "On"
        Public Property OffText As String = "Off"
        Public Property ShowText As Boolean = True
        Public Property GlyphVerticalAlignment As VertAlignment
        Public Event Toggled As EventHandler
        Friend Sub RaiseToggled(sender As Object)
            RaiseEvent Toggled(sender, EventArgs.Empty)
        End Sub
        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New ToggleSwitch()
        End Function
    End Class

    Public Enum RadioGroupItemsLayoutMode
        [Default]
        Column
        Flow
    End Enum

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public Sub New()
            AddHandler Items.CollectionChanged, Sub() OwnerEdit?.OnPropertiesChanged()
        End Sub
        Public ReadOnly Property Items As New RadioGroupItemCollection()
        Public Property Columns As Integer
        Public Property ItemHorzAlignment As RadioItemHorzAlignment
        Public Property ItemsLayout As RadioGroupItemsLayout
        Public Property GlyphAlignment As HorzAlignment
        Public Property EnableFocusRect As Boolean
        Public Event SelectedIndexChanged As EventHandler
        Friend Sub RaiseSelectedIndexChanged(sender As Object)
            RaiseEvent SelectedIndexChanged(sender, EventArgs.Empty)
        End Sub
        Protected Overrides Function FormatValue(editValue As Object) As String
            Dim i = Items.GetItemIndexByValue(editValue)
            Return If(i >= 0, Items(i).Description, MyBase.FormatValue(editValue))
        End Function
        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New RadioGroup()
        End Function
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Public Property Padding As Padding
        Public Property SizeMode As PictureSizeMode
        Public Property PictureStoreMode As PictureStoreMode
        Public Property PictureInterpolationMode As Drawing2D.InterpolationMode
        Public Property PictureAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property ShowMenu As Boolean = True
        Public Property ShowCameraMenuItem As CameraMenuItemVisibility
        Public Property ShowZoomSubMenu As DefaultBoolean
        Public Property ShowEditMenuItem As DefaultBoolean
        Public Property ZoomAccelerationFactor As Double = 1
        Public Property CustomHeight As Integer
        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New PictureEdit()
        End Function
    End Class

    Public Class RepositoryItemImageEdit
        Inherits RepositoryItemPopupBase
        Public Property SizeMode As PictureSizeMode
        Public Property ShowMenu As Boolean = True
    End Class

    Public Class RepositoryItemBaseProgressBar
        Inherits RepositoryItem
        Public Property ShowTitle As Boolean
        Public Property MaxHeight As Integer
        Public Property ProgressViewStyle As Integer
        Public Property StartColor As Color
        Public Property EndColor As Color
        Public Property PercentView As Boolean = True
        Public Property FlowAnimationEnabled As Boolean
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItemBaseProgressBar
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 100
        Public Property [Step] As Integer = 10
        Public Property ProgressKind As Integer
        Protected Overrides Function FormatValue(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return ""
            If PercentView AndAlso Maximum > Minimum Then Return String.Format("{0:0}%", (Convert.ToDouble(editValue) - Minimum) * 100.0 / (Maximum - Minimum))
            Return MyBase.FormatValue(editValue)
        End Function
        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New ProgressBarControl()
        End Function
    End Class

    Public Class RepositoryItemMarqueeProgressBar
        Inherits RepositoryItemBaseProgressBar
        Public Property MarqueeAnimationSpeed As Integer = 100
        Public Property MarqueeWidth As Integer = 50
        Public Property Stopped As Boolean
        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New MarqueeProgressBarControl()
        End Function
    End Class

    Public Enum ScrollThumbStyle
        Rectangle
        ArrowDownRight
    End Enum

    Public Class RepositoryItemTrackBar
        Inherits RepositoryItem
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 10
        Public Property SmallChange As Integer = 1
        Public Property LargeChange As Integer = 5
        Public Property TickFrequency As Integer = 1
        Public Property ShowLabels As Boolean
        Public Property ShowValueToolTip As Boolean
        Public Property Orientation As Orientation
        Public Property TickStyle As TickStyle = TickStyle.BottomRight
        Public Property ScrollThumbStyle As ScrollThumbStyle
        Public ReadOnly Property LabelAppearance As New AppearanceObject()
        Public ReadOnly Property Labels As New List(Of Object)
        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New TrackBarControl()
        End Function
    End Class

    Public Class RepositoryItemZoomTrackBar
        Inherits RepositoryItemTrackBar
        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New ZoomTrackBarControl()
        End Function
    End Class

    Public Class RepositoryItemRatingControl
        Inherits RepositoryItem
        Public Property ItemCount As Integer = 5
        Public Property RatingAlignment As ContentAlignment
        Public Property FillPrecision As Integer
        Public Event ItemClick As EventHandler
        Friend Sub RaiseItemClick(sender As Object)
            RaiseEvent ItemClick(sender, EventArgs.Empty)
        End Sub
        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New RatingControl()
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Enum RadioGroupItemsLayout
        [Default]
        Column
        Flow
    End Enum

    Public Enum RadioItemHorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Class BaseSpinEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemBaseSpinEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemBaseSpinEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemBaseSpinEdit)
            End Get
        End Property

        Public Event Spin As SpinEventHandler

        Public Sub New()
            AddHandler Box.KeyDown, Sub(s, e)
                                        If e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down Then
                                            DoSpin(e.KeyCode = Keys.Up)
                                            e.Handled = True
                                        End If
                                    End Sub
        End Sub

        Public Overrides Sub PerformClick(button As EditorButton)
            If button IsNot Nothing AndAlso (button.Kind = ButtonPredefines.SpinUp OrElse button.Kind = ButtonPredefines.SpinDown) Then
                DoSpin(button.Kind = ButtonPredefines.SpinUp)
                Return
            End If
            MyBase.PerformClick(button)
        End Sub

        Private Sub DoSpin(up As Boolean)
            If Properties.ReadOnly Then Return
            Dim e As New SpinEventArgs(up)
            RaiseEvent Spin(Me, e)
            Properties.RaiseSpin(Me, e)
            If Not e.Handled Then OnSpin(up)
        End Sub

        Protected Overridable Sub OnSpin(up As Boolean)
        End Sub
    End Class

    ''' A number editor: EditValue is a Decimal.
    Public Class SpinEdit
        Inherits BaseSpinEdit

        Public Sub New()
            EditValue = 0D
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemSpinEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property

        Public Event ValueChanged As EventHandler

        Public Property Value As Decimal
            Get
                If EditValue Is Nothing OrElse TypeOf EditValue Is DBNull Then Return 0D
                Return Convert.ToDecimal(EditValue)
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property

        Private Function Clamp(v As Decimal) As Decimal
            If Properties.MaxValue > Properties.MinValue OrElse Properties.MaxValue <> 0D Then
                v = Math.Min(Math.Max(v, Properties.MinValue), Properties.MaxValue)
            End If
            If Not Properties.IsFloatValue Then v = Decimal.Round(v)
            Return v
        End Function

        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(value As Object)
                If value IsNot Nothing AndAlso TypeOf value IsNot DBNull AndAlso IsNumeric(value) Then value = Convert.ToDecimal(value)
                MyBase.EditValue = value
            End Set
        End Property

        Protected Overrides Function ParseEditText(text As String) As Object
            Dim d As Decimal
            If text.Trim() = "" Then Return If(Properties.AllowNullInput = DefaultBoolean.True, Nothing, CObj(0D))
            If Decimal.TryParse(text, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, d) Then Return Clamp(d)
            Return EditValue
        End Function

        Protected Overrides Sub OnSpin(up As Boolean)
            Value = Clamp(Value + If(up, Properties.Increment, -Properties.Increment))
        End Sub

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' A time editor: EditValue is a DateTime whose time the user types or spins.
    Public Class TimeEdit
        Inherits BaseSpinEdit

        Public Sub New()
            EditValue = DateTime.Today
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTimeEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTimeEdit)
            End Get
        End Property

        Public Property Time As DateTime
            Get
                If TypeOf EditValue Is DateTime Then Return CType(EditValue, DateTime)
                If TypeOf EditValue Is TimeSpan Then Return DateTime.Today.Add(CType(EditValue, TimeSpan))
                Return DateTime.MinValue
            End Get
            Set(value As DateTime)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ParseEditText(text As String) As Object
            Dim d As DateTime
            If text.Trim() = "" Then Return Nothing
            If DateTime.TryParse(text, d) Then Return Time.Date.Add(d.TimeOfDay)
            Return EditValue
        End Function

        Protected Overrides Sub OnSpin(up As Boolean)
            ' Each spin here moves the time by whole minutes, TouchUIMinuteIncrement of them (at
            ' least 1), whatever TimeEditStyle says and wherever the caret sits. DevExpress
            ' TimeEdit instead steps the hour, minute or second part under the caret.
            Time = Time.AddMinutes(If(up, 1, -1) * Math.Max(1, Properties.TouchUIMinuteIncrement))
        End Sub
    End Class

    ''' A multi-line text editor.
    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Box.Multiline = True
            Box.AcceptsReturn = True
            Box.ScrollBars = ScrollBars.Vertical
            Box.WordWrap = True
            Size = New Size(100, 96)
            AddHandler Box.MouseUp, Sub(s, e)
                                        If e.Button = MouseButtons.Right Then
                                            ' The menu passed to BeforeShowMenu here is a new,
                                            ' empty DXPopupMenu that is never shown, so items a
                                            ' handler adds have no effect. In DevExpress the
                                            ' argument carries the real context menu that is then
                                            ' displayed.
                                            Dim a As New BeforeShowMenuEventArgs(New DevExpress.Utils.Menu.DXPopupMenu())
                                            Properties.RaiseBeforeShowMenu(Me, a)
                                        End If
                                    End Sub
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemMemoEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property

        Public ReadOnly Property Lines As String()
            Get
                Return Box.Lines
            End Get
        End Property

        Protected Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If Box Is Nothing Then Return
            ' AcceptsReturn and LinesCount from Properties are not copied to the inner box, and
            ' the constructor fixes AcceptsReturn to True. So in this stub Enter always starts a
            ' new line even when Properties.AcceptsReturn is False, unlike DevExpress MemoEdit.
            Box.ScrollBars = Properties.ScrollBars
            Box.WordWrap = Properties.WordWrap
            Box.AcceptsTab = Properties.AcceptsTab
        End Sub
    End Class

    ''' A text editor whose popup is a larger memo.
    Public Class MemoExEdit
        Inherits PopupBaseEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemMemoExEdit()
        End Function

        Protected Overrides Function CreatePopupControl() As Control
            Dim memo As New TextBox() With {.Multiline = True, .ScrollBars = ScrollBars.Vertical, .Text = Convert.ToString(EditValue), .Height = 120}
            ' The popup commits its text whenever it loses focus, and this stub offers no way to
            ' close it while keeping the old value. DevExpress MemoExEdit gives its popup OK and
            ' Cancel buttons, so edits can be dropped.
            AddHandler memo.Leave, Sub() ClosePopup(memo.Text, True)
            Return memo
        End Function
    End Class

    ''' A check box: EditValue is ValueChecked/ValueUnchecked (True/False by default).
    Public Class CheckEdit
        Inherits BaseEdit

        Protected ReadOnly Check As CheckBox

        Public Sub New()
            Check = New CheckBox() With {.Dock = DockStyle.Fill, .AutoSize = False}
            Controls.Add(Check)
            HookInner(Check)
            AddHandler Check.CheckStateChanged, AddressOf OnCheckStateChanged
            EditValue = Properties.ValueUnchecked
            OnPropertiesChanged()
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCheckEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property

        Public Event CheckedChanged As EventHandler
        Public Event CheckStateChanged As EventHandler

        Public Property Checked As Boolean
            Get
                Return CheckState = CheckState.Checked
            End Get
            Set(value As Boolean)
                CheckState = If(value, CheckState.Checked, CheckState.Unchecked)
            End Set
        End Property

        Public Property CheckState As CheckState
            Get
                Return Properties.GetCheckState(EditValue)
            End Get
            Set(value As CheckState)
                EditValue = Properties.GetValueByState(value)
            End Set
        End Property

        Private Sub OnCheckStateChanged(sender As Object, e As EventArgs)
            If IsUpdating Then Return
            If Properties.ReadOnly Then
                UpdateInnerControl()
                Return
            End If
            Dim state = Check.CheckState
            If state = CheckState.Indeterminate AndAlso Not Properties.AllowGrayed Then state = CheckState.Unchecked
            SetEditValue(Properties.GetValueByState(state), True)
            UpdateInnerControl()
        End Sub

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            RaiseEvent CheckStateChanged(Me, EventArgs.Empty)
            Properties.RaiseCheckedChanged(Me)
        End Sub

        Protected Overrides Sub UpdateDisplay()
            Check.CheckState = Properties.GetCheckState(EditValue)
        End Sub

        Protected Friend Overrides Sub OnPropertiesChanged()
            If Check Is Nothing Then Return
            Check.Text = Properties.Caption
            Check.ThreeState = Properties.AllowGrayed
            Check.AutoCheck = Not Properties.ReadOnly
            MyBase.OnPropertiesChanged()
        End Sub

        Public Overrides Property Text As String
            Get
                Return Properties.Caption
            End Get
            Set(value As String)
                Properties.Caption = value
            End Set
        End Property
    End Class

    ''' An on/off switch: EditValue is True/False.
    Public Class ToggleSwitch
        Inherits CheckEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemToggleSwitch()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemToggleSwitch
            Get
                Return CType(MyBase.Properties, RepositoryItemToggleSwitch)
            End Get
        End Property

        Public Event Toggled As EventHandler

        Public Property IsOn As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property

        Public Sub Toggle()
            IsOn = Not IsOn
        End Sub

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent Toggled(Me, EventArgs.Empty)
            Properties.RaiseToggled(Me)
        End Sub

        Protected Overrides Sub UpdateDisplay()
            MyBase.UpdateDisplay()
            If Properties.ShowText Then Check.Text = If(Checked, Properties.OnText, Properties.OffText)
        End Sub

        Protected Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If Check IsNot Nothing AndAlso Properties.ShowText Then Check.Text = If(Checked, Properties.OnText, Properties.OffText)
        End Sub
    End Class

    ''' Radio buttons, one per item: EditValue is the chosen item's value.
    Public Class RadioGroup
        Inherits BaseEdit

        Private ReadOnly _panel As FlowLayoutPanel

        Public Sub New()
            _panel = New FlowLayoutPanel() With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown}
            Controls.Add(_panel)
            OnPropertiesChanged()
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemRadioGroup()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return CType(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property

        Public Event SelectedIndexChanged As EventHandler

        Public Property SelectedIndex As Integer
            Get
                Return Properties.Items.GetItemIndexByValue(EditValue)
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value).Value, Nothing)
            End Set
        End Property

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            Properties.RaiseSelectedIndexChanged(Me)
        End Sub

        Protected Friend Overrides Sub OnPropertiesChanged()
            If _panel Is Nothing Then Return
            _panel.Controls.Clear()
            ' Columns is only used to choose a left-to-right flow, so Columns = 3 does not give
            ' three columns here; items wrap as the panel width allows. ItemHorzAlignment and
            ' GlyphAlignment are not applied either, unlike DevExpress RadioGroup, which lays
            ' items out in the given number of columns.
            _panel.FlowDirection = If(Properties.ItemsLayout = RadioGroupItemsLayout.Flow OrElse Properties.Columns > 1, FlowDirection.LeftToRight, FlowDirection.TopDown)
            For Each it In Properties.Items
                Dim rb As New RadioButton() With {.Text = it.Description, .Tag = it, .AutoSize = True, .Enabled = it.Enabled AndAlso Not Properties.ReadOnly}
                AddHandler rb.CheckedChanged, Sub(s, e)
                                                  Dim b = CType(s, RadioButton)
                                                  If b.Checked AndAlso Not IsUpdating Then SetEditValue(CType(b.Tag, RadioGroupItem).Value, True)
                                              End Sub
                HookInner(rb)
                _panel.Controls.Add(rb)
            Next
            MyBase.OnPropertiesChanged()
        End Sub

        Protected Overrides Sub UpdateDisplay()
            Dim i = SelectedIndex
            For Each rb As RadioButton In _panel.Controls
                rb.Checked = Properties.Items.IndexOf(CType(rb.Tag, RadioGroupItem)) = i
            Next
        End Sub
    End Class

    ''' A picture editor: EditValue is the Image (or its bytes when PictureStoreMode is ByteArray).
    Public Class PictureEdit
        Inherits BaseEdit

        Private ReadOnly _picture As PictureBox

        ''' <summary>
        ''' This stub shows no context menu, and ShowMenu, ShowCameraMenuItem, ShowZoomSubMenu and
        ''' ShowEditMenuItem have no effect. DevExpress PictureEdit offers a right-click menu for
        ''' cut, copy, paste, load and save while ShowMenu is True.
        ''' </summary>
        Public Sub New()
            _picture = New PictureBox() With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}
            Controls.Add(_picture)
            HookInner(_picture)
            Size = New Size(100, 96)
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPictureEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property

        Public Property Image As Image
            Get
                Return ToImage(EditValue)
            End Get
            Set(value As Image)
                If Properties.PictureStoreMode = PictureStoreMode.ByteArray AndAlso value IsNot Nothing Then
                    Using ms As New IO.MemoryStream()
                        value.Save(ms, Imaging.ImageFormat.Png)
                        EditValue = ms.ToArray()
                    End Using
                Else
                    EditValue = value
                End If
            End Set
        End Property

        Private Shared Function ToImage(value As Object) As Image
            If TypeOf value Is Image Then Return CType(value, Image)
            Dim bytes = TryCast(value, Byte())
            If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
            Try
                Return Image.FromStream(New IO.MemoryStream(bytes))
            Catch ex As ArgumentException
                Return Nothing
            End Try
        End Function

        Protected Overrides Sub UpdateDisplay()
            _picture.Image = ToImage(EditValue)
            Select Case Properties.SizeMode
                Case PictureSizeMode.Clip : _picture.SizeMode = PictureBoxSizeMode.Normal
                Case PictureSizeMode.Stretch : _picture.SizeMode = PictureBoxSizeMode.StretchImage
                ' Every other mode, Squeeze and the one-direction stretches included, is shown as
                ' Zoom, which also enlarges small images. DevExpress Squeeze keeps a small image
                ' at its own size and shrinks only an image that does not fit.
                Case Else : _picture.SizeMode = PictureBoxSizeMode.Zoom
            End Select
        End Sub

        Protected Friend Overrides Sub OnPropertiesChanged()
            If _picture Is Nothing Then Return
            MyBase.OnPropertiesChanged()
        End Sub

        Public Sub LoadImage()
            If Properties.ReadOnly Then Return
            Using dlg As New OpenFileDialog() With {.Filter = "Images|*.bmp;*.jpg;*.jpeg;*.png;*.gif;*.tif;*.tiff|All files|*.*"}
                If dlg.ShowDialog(FindForm()) = DialogResult.OK Then Image = Image.FromFile(dlg.FileName)
            End Using
        End Sub
    End Class

    ''' A progress bar: EditValue is the position.
    Public Class ProgressBarControl
        Inherits BaseEdit

        Protected ReadOnly Bar As ProgressBar

        Public Sub New()
            Bar = New ProgressBar() With {.Dock = DockStyle.Fill}
            Controls.Add(Bar)
            EditValue = 0
            OnPropertiesChanged()
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemProgressBar()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemProgressBar
            Get
                Return CType(MyBase.Properties, RepositoryItemProgressBar)
            End Get
        End Property

        Public Property Position As Integer
            Get
                If EditValue Is Nothing OrElse TypeOf EditValue Is DBNull Then Return 0
                Return Convert.ToInt32(EditValue)
            End Get
            Set(value As Integer)
                EditValue = value
            End Set
        End Property

        Public Event PositionChanged As EventHandler

        Public Sub PerformStep()
            Position = Math.Min(Properties.Maximum, Position + Properties.Step)
        End Sub

        Public Sub Increment(value As Integer)
            Position = Math.Min(Properties.Maximum, Position + value)
        End Sub

        Public Sub Decrement(value As Integer)
            Position = Math.Max(Properties.Minimum, Position - value)
        End Sub

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent PositionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub UpdateDisplay()
            If Bar Is Nothing Then Return
            Bar.Minimum = Properties.Minimum
            Bar.Maximum = Math.Max(Properties.Minimum, Properties.Maximum)
            Bar.Value = Math.Min(Bar.Maximum, Math.Max(Bar.Minimum, Position))
        End Sub
    End Class

    ''' A progress bar that only shows that work goes on.
    Public Class MarqueeProgressBarControl
        Inherits BaseEdit

        Public Sub New()
            ' The bar is kept only as a local, and Stopped, MarqueeAnimationSpeed and MarqueeWidth
            ' never reach it, so the marquee always runs at the Windows Forms default speed. In
            ' DevExpress, setting Stopped to True halts the animation.
            Dim bar As New ProgressBar() With {.Dock = DockStyle.Fill, .Style = ProgressBarStyle.Marquee}
            Controls.Add(bar)
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemMarqueeProgressBar()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemMarqueeProgressBar
            Get
                Return CType(MyBase.Properties, RepositoryItemMarqueeProgressBar)
            End Get
        End Property
    End Class

    ''' A track bar: EditValue is the Integer value.
    Public Class TrackBarControl
        Inherits BaseEdit

        Protected ReadOnly Track As TrackBar

        Public Sub New()
            Track = New TrackBar() With {.Dock = DockStyle.Fill}
            Controls.Add(Track)
            HookInner(Track)
            AddHandler Track.ValueChanged, Sub()
                                               If Not IsUpdating Then SetEditValue(Track.Value, True)
                                           End Sub
            EditValue = 0
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTrackBar()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemTrackBar
            Get
                Return CType(MyBase.Properties, RepositoryItemTrackBar)
            End Get
        End Property

        Public Event ValueChanged As EventHandler

        Public Property Value As Integer
            Get
                If EditValue Is Nothing OrElse TypeOf EditValue Is DBNull Then Return 0
                Return Convert.ToInt32(EditValue)
            End Get
            Set(value As Integer)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub UpdateDisplay()
            If Track Is Nothing Then Return
            ' Orientation, TickStyle, ShowLabels and Labels are not applied, so this stub always
            ' draws a horizontal Windows Forms track bar with default ticks and no labels.
            ' DevExpress honours Orientation and shows the labels.
            Track.Minimum = Properties.Minimum
            Track.Maximum = Math.Max(Properties.Minimum, Properties.Maximum)
            Track.SmallChange = Properties.SmallChange
            Track.LargeChange = Properties.LargeChange
            Track.TickFrequency = Math.Max(1, Properties.TickFrequency)
            Track.Value = Math.Min(Track.Maximum, Math.Max(Track.Minimum, Value))
        End Sub
    End Class

    Public Class ZoomTrackBarControl
        Inherits TrackBarControl

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemZoomTrackBar()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemZoomTrackBar
            Get
                Return CType(MyBase.Properties, RepositoryItemZoomTrackBar)
            End Get
        End Property
    End Class

    ''' Stars to rate with: EditValue is the rating.
    Public Class RatingControl
        Inherits BaseEdit

        Private ReadOnly _track As TrackBar

        Public Sub New()
            _track = New TrackBar() With {.Dock = DockStyle.Fill, .Minimum = 0, .Maximum = 5}
            Controls.Add(_track)
            AddHandler _track.ValueChanged, Sub()
                                                If Not IsUpdating Then
                                                    SetEditValue(CDec(_track.Value), True)
                                                    Properties.RaiseItemClick(Me)
                                                End If
                                            End Sub
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemRatingControl()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemRatingControl
            Get
                Return CType(MyBase.Properties, RepositoryItemRatingControl)
            End Get
        End Property

        Public Property Rating As Decimal
            Get
                If EditValue Is Nothing OrElse TypeOf EditValue Is DBNull Then Return 0D
                Return Convert.ToDecimal(EditValue)
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub UpdateDisplay()
            If _track Is Nothing Then Return
            _track.Maximum = Math.Max(1, Properties.ItemCount)
            ' FillPrecision is ignored: CInt rounds a fractional rating to a whole step, half to
            ' even, so 2.5 shows as 2 and 3.5 as 4. The stub also draws a track bar rather than
            ' stars. DevExpress RatingControl can show partly filled stars, depending on
            ' FillPrecision.
            _track.Value = CInt(Math.Min(_track.Maximum, Math.Max(0, Rating)))
        End Sub
    End Class

End Namespace
