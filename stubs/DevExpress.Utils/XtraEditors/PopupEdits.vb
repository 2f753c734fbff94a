' Stand-in for DevExpress.XtraEditors popup editors (ComboBoxEdit, ImageComboBoxEdit, MRUEdit, FontEdit, DateEdit, ColorEdit):
' a text box with a drop-down button that opens a plain Windows Forms list or calendar.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit

        Public Sub New()
            Buttons.Add(New EditorButton(ButtonPredefines.Combo))
        End Sub

        Public Property ShowDropDown As ShowDropDown = ShowDropDown.SingleClick
        Public Property PopupSizeable As Boolean = True
        Public Property PopupFormMinSize As Size
        Public Property PopupFormSize As Size
        Public Property ShowPopupCloseButton As Boolean = True
        Public Property CloseUpKey As KeyShortcut
        Public Property ImmediatePopup As Boolean
        Public Property PopupResizeMode As Integer

        Public Event Popup As EventHandler
        Public Event QueryPopUp As CancelEventHandler
        Public Event CloseUp As CloseUpEventHandler
        Public Event Closed As ClosedEventHandler

        Friend Function RaiseQueryPopUp(sender As Object) As Boolean
            Dim e As New CancelEventArgs()
            RaiseEvent QueryPopUp(sender, e)
            Return Not e.Cancel
        End Function

        Friend Sub RaisePopup(sender As Object)
            RaiseEvent Popup(sender, EventArgs.Empty)
        End Sub

        Friend Sub RaiseCloseUp(sender As Object, e As CloseUpEventArgs)
            RaiseEvent CloseUp(sender, e)
        End Sub

        Friend Sub RaiseClosed(sender As Object, e As ClosedEventArgs)
            RaiseEvent Closed(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase

        Public Sub New()
            AddHandler Items.CollectionChanged, Sub() OwnerEdit?.OnPropertiesChanged()
        End Sub

        Public ReadOnly Property Items As New ComboBoxItemCollection()
        Public Property Sorted As Boolean
        Public Property DropDownRows As Integer = 7
        Public Property CycleOnDblClick As Boolean = True
        Public Property HighlightedItemStyle As Integer

        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler

        Friend Sub RaiseSelectedIndexChanged(sender As Object)
            RaiseEvent SelectedIndexChanged(sender, EventArgs.Empty)
            RaiseEvent SelectedValueChanged(sender, EventArgs.Empty)
        End Sub

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New ComboBoxEdit()
        End Function
    End Class

    Public Class RepositoryItemMRUEdit
        Inherits RepositoryItemComboBox
        Public Property MaxItemCount As Integer = 10
        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New MRUEdit()
        End Function
    End Class

    Public Class RepositoryItemFontEdit
        Inherits RepositoryItemComboBox
        Public Sub New()
            For Each f In FontFamily.Families
                Items.Add(f.Name)
            Next
        End Sub
        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New FontEdit()
        End Function
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox

        Public Sub New()
            AddHandler Items.CollectionChanged, Sub() OwnerEdit?.OnPropertiesChanged()
        End Sub

        Public Shadows ReadOnly Property Items As New ImageComboBoxItemCollection()
        ''' <summary>
        ''' SmallImages, LargeImages and GlyphAlignment are only stored. The popup ListBox shows
        ''' each item through its ToString and draws no images, whereas DevExpress's
        ''' ImageComboBoxEdit shows item images from these lists.
        ''' </summary>
        Public Property SmallImages As Object
        Public Property LargeImages As Object
        Public Property GlyphAlignment As HorzAlignment

        Public Shadows Event SelectedIndexChanged As EventHandler

        Friend Shadows Sub RaiseSelectedIndexChanged(sender As Object)
            RaiseEvent SelectedIndexChanged(sender, EventArgs.Empty)
        End Sub

        Protected Overrides Function FormatValue(editValue As Object) As String
            Dim it = Items.GetItem(editValue)
            If it IsNot Nothing Then Return it.Description
            Return MyBase.FormatValue(editValue)
        End Function

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New ImageComboBoxEdit()
        End Function
    End Class

    Public Enum CalendarView
        [Default]
        Classic
        Vista
        TouchUI
        Fluent
    End Enum

    Public Enum CalendarSelectionMode
        [Single]
        Multiple
    End Enum

    Public Enum VistaCalendarViewStyle
        [Default]
        MonthView
        YearView
        YearsGroupView
        CenturyView
        All
    End Enum

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase

        Public Sub New()
            DisplayFormat.FormatType = FormatType.DateTime
            DisplayFormat.FormatString = "d"
            EditFormat.FormatType = FormatType.DateTime
            EditFormat.FormatString = "d"
        End Sub

        Public Property CalendarTimeEditing As DefaultBoolean
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit()
        Public Property CalendarView As CalendarView
        Public Property VistaDisplayMode As DefaultBoolean
        Public Property VistaEditTime As DefaultBoolean
        Public Property VistaCalendarViewStyle As VistaCalendarViewStyle
        Public Property TouchUIMinuteIncrement As Integer = 1
        ''' <summary>
        ''' MinValue and MaxValue are never read in this file, so the calendar and typed text accept
        ''' any date. DevExpress's DateEdit keeps the value within this range.
        ''' </summary>
        Public Property MinValue As DateTime = DateTime.MinValue
        Public Property MaxValue As DateTime = DateTime.MaxValue
        Public Property ShowClear As Boolean = True
        Public Property ShowToday As Boolean = True
        Public Property SelectionMode As CalendarSelectionMode
        Public Property FirstDayOfWeek As DayOfWeek = DayOfWeek.Monday
        Public Property InactiveDaysVisibility As CalendarInactiveDaysVisibility
        Public Property SelectionBehavior As CalendarSelectionBehavior

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New DateEdit()
        End Function
    End Class

    Public Class RepositoryItemColorEdit
        Inherits RepositoryItemPopupBase
        Public Property StoreColorAsInteger As Boolean
        Public Property ShowSystemColors As Boolean = True
        Public Property ShowWebColors As Boolean = True
        Public Property ColorAlignment As HorzAlignment
        Protected Overrides Function FormatValue(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return ""
            Dim c = ColorEdit.ToColor(editValue)
            Return If(c.IsNamedColor, c.Name, String.Format("{0}, {1}, {2}", c.R, c.G, c.B))
        End Function
        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New ColorEdit()
        End Function
    End Class

    Public Class RepositoryItemColorPickEdit
        Inherits RepositoryItemColorEdit
        Public Property AutomaticColor As Color = Color.Black
        Public Property ShowColorDialog As Boolean = True
        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New ColorPickEdit()
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    ''' A button editor whose drop-down button opens a popup control.
    Public Class PopupBaseEdit
        Inherits ButtonEdit

        Private _dropDown As ToolStripDropDown

        Public Sub New()
            AddHandler Box.Click, Sub()
                                      If Properties.TextEditStyle = TextEditStyles.HideTextEditor AndAlso Properties.ShowDropDown = ShowDropDown.SingleClick Then ShowPopup()
                                  End Sub
            AddHandler Box.DoubleClick, Sub()
                                            If Properties.ShowDropDown = ShowDropDown.DoubleClick Then ShowPopup()
                                        End Sub
            AddHandler Box.KeyDown, Sub(s, e)
                                        If (e.Alt AndAlso e.KeyCode = Keys.Down) OrElse e.KeyCode = Keys.F4 Then
                                            ShowPopup()
                                            e.Handled = True
                                        End If
                                    End Sub
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPopupBase()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemPopupBase
            Get
                Return CType(MyBase.Properties, RepositoryItemPopupBase)
            End Get
        End Property

        Public Event Popup As EventHandler
        Public Event QueryPopUp As CancelEventHandler
        Public Event CloseUp As CloseUpEventHandler
        Public Event Closed As ClosedEventHandler

        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return _dropDown IsNot Nothing AndAlso _dropDown.Visible
            End Get
        End Property

        Public Overrides Sub PerformClick(button As EditorButton)
            If button IsNot Nothing AndAlso button.Enabled AndAlso (button.Kind = ButtonPredefines.Combo OrElse button.Kind = ButtonPredefines.DropDown) AndAlso
               Properties.Buttons.IndexOf(button) = 0 Then
                If IsPopupOpen Then
                    ClosePopup()
                    Return
                End If
                ' The drop-down button is a button too: its click is raised first (the handler may fill the list), then the list opens.
                MyBase.PerformClick(button)
                If Not IsPopupOpen Then ShowPopup()
                Return
            End If
            MyBase.PerformClick(button)
        End Sub

        ''' The control the popup shows; Nothing shows no popup.
        Protected Overridable Function CreatePopupControl() As Control
            Return Nothing
        End Function

        Public Sub ShowPopup()
            If Properties.ReadOnly OrElse Not Enabled Then Return
            Dim q As New CancelEventArgs()
            RaiseEvent QueryPopUp(Me, q)
            If q.Cancel OrElse Not Properties.RaiseQueryPopUp(Me) Then Return
            Dim content = CreatePopupControl()
            If content Is Nothing Then Return
            Dim size = Properties.PopupFormSize
            If size.Width <= 0 Then size = New Size(Math.Max(Width, Math.Max(Properties.PopupFormMinSize.Width, content.Width)), Math.Max(Properties.PopupFormMinSize.Height, content.Height))
            content.Size = size
            _dropDown = New ToolStripDropDown() With {.Padding = Padding.Empty, .AutoClose = True}
            _dropDown.Items.Add(New ToolStripControlHost(content) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = size})
            AddHandler _dropDown.Closed, Sub(s, e) OnPopupClosed()
            RaiseEvent Popup(Me, EventArgs.Empty)
            Properties.RaisePopup(Me)
            _dropDown.Show(Me, New Point(0, Height))
            content.Focus()
        End Sub

        ''' Closes the popup; accept sets value as EditValue.
        Protected Sub ClosePopup(value As Object, accept As Boolean)
            Dim e As New CloseUpEventArgs(value, accept)
            RaiseEvent CloseUp(Me, e)
            Properties.RaiseCloseUp(Me, e)
            If e.AcceptValue Then SetEditValue(e.Value, False)
            ClosePopup()
        End Sub

        Public Sub ClosePopup()
            If _dropDown IsNot Nothing AndAlso _dropDown.Visible Then _dropDown.Close()
        End Sub

        Public Sub CancelPopup()
            ClosePopup()
        End Sub

        Private Sub OnPopupClosed()
            ' The close mode is always Normal here, even after Escape or a click outside the
            ' popup. DevExpress reports other modes for those closes, such as Cancel.
            Dim e As New ClosedEventArgs(PopupCloseMode.Normal)
            RaiseEvent Closed(Me, e)
            Properties.RaiseClosed(Me, e)
        End Sub
    End Class

    ''' A list of text items to pick from or type.
    Public Class ComboBoxEdit
        Inherits PopupBaseEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemComboBox()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler

        Public Property SelectedIndex As Integer
            Get
                Return Properties.Items.IndexOf(EditValue)
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value), Nothing)
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Dim i = SelectedIndex
                Return If(i >= 0, Properties.Items(i), Nothing)
            End Get
            Set(value As Object)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ParseEditText(text As String) As Object
            For Each it In Properties.Items
                If Convert.ToString(it) = text Then Return it
            Next
            Return MyBase.ParseEditText(text)
        End Function

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            ' This stub raises SelectedIndexChanged and SelectedValueChanged on every EditValue
            ' change, even when the index stays the same (for example, typed text that matches no
            ' item keeps it at -1). DevExpress raises SelectedIndexChanged only when the selected
            ' index actually changes.
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            RaiseEvent SelectedValueChanged(Me, EventArgs.Empty)
            Properties.RaiseSelectedIndexChanged(Me)
        End Sub

        Protected Overrides Function CreatePopupControl() As Control
            Dim list As New ListBox() With {.IntegralHeight = False, .Height = Math.Max(1, Math.Min(Properties.DropDownRows, Math.Max(1, Properties.Items.Count))) * 18 + 4}
            For Each it In Properties.Items
                list.Items.Add(it)
            Next
            If Properties.Sorted Then list.Sorted = True
            list.SelectedItem = EditValue
            AddHandler list.MouseClick, Sub() If list.SelectedItem IsNot Nothing Then ClosePopup(list.SelectedItem, True)
            AddHandler list.KeyDown, Sub(s, e)
                                         If e.KeyCode = Keys.Enter AndAlso list.SelectedItem IsNot Nothing Then ClosePopup(list.SelectedItem, True)
                                         If e.KeyCode = Keys.Escape Then ClosePopup(EditValue, False)
                                     End Sub
            Return list
        End Function
    End Class

    Public Class MRUEdit
        Inherits ComboBoxEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemMRUEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemMRUEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemMRUEdit)
            End Get
        End Property

        ''' Keeps the entered text first in the list, as a recently-used list does.
        Protected Overrides Sub OnValidated(e As EventArgs)
            Dim t = Convert.ToString(EditValue)
            If t <> "" Then
                Properties.Items.Remove(t)
                Properties.Items.Insert(0, t)
                While Properties.Items.Count > Properties.MaxItemCount AndAlso Properties.MaxItemCount > 0
                    Properties.Items.RemoveAt(Properties.Items.Count - 1)
                End While
            End If
            MyBase.OnValidated(e)
        End Sub
    End Class

    Public Class FontEdit
        Inherits ComboBoxEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemFontEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemFontEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemFontEdit)
            End Get
        End Property
    End Class

    ''' Items with a description shown and a value kept.
    Public Class ImageComboBoxEdit
        Inherits PopupBaseEdit

        Public Sub New()
            Properties.TextEditStyle = TextEditStyles.DisableTextEditor
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemImageComboBox()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemImageComboBox
            Get
                Return CType(MyBase.Properties, RepositoryItemImageComboBox)
            End Get
        End Property

        Public Event SelectedIndexChanged As EventHandler

        Public Property SelectedIndex As Integer
            Get
                Dim it = Properties.Items.GetItem(EditValue)
                Return If(it Is Nothing, -1, Properties.Items.IndexOf(it))
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value).Value, Nothing)
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Return Properties.Items.GetItem(EditValue)
            End Get
            Set(value As Object)
                Dim it = TryCast(value, ImageComboBoxItem)
                EditValue = If(it Is Nothing, value, it.Value)
            End Set
        End Property

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            Properties.RaiseSelectedIndexChanged(Me)
        End Sub

        Protected Overrides Function CreatePopupControl() As Control
            Dim list As New ListBox() With {.IntegralHeight = False, .Height = Math.Max(1, Math.Min(Properties.DropDownRows, Math.Max(1, Properties.Items.Count))) * 18 + 4}
            For Each it In Properties.Items
                list.Items.Add(it)
            Next
            list.SelectedItem = Properties.Items.GetItem(EditValue)
            AddHandler list.MouseClick, Sub() If list.SelectedItem IsNot Nothing Then ClosePopup(CType(list.SelectedItem, ImageComboBoxItem).Value, True)
            AddHandler list.KeyDown, Sub(s, e)
                                         If e.KeyCode = Keys.Enter AndAlso list.SelectedItem IsNot Nothing Then ClosePopup(CType(list.SelectedItem, ImageComboBoxItem).Value, True)
                                     End Sub
            Return list
        End Function
    End Class

    ''' A date editor: EditValue is a DateTime, picked on a month calendar or typed.
    Public Class DateEdit
        Inherits PopupBaseEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemDateEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        Public Property DateTime As DateTime
            Get
                If TypeOf EditValue Is DateTime Then Return CType(EditValue, DateTime)
                Return DateTime.MinValue
            End Get
            Set(value As DateTime)
                EditValue = value
            End Set
        End Property

        Public Event DateTimeChanged As EventHandler

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent DateTimeChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Function ParseEditText(text As String) As Object
            Dim d As DateTime
            If text.Trim() = "" Then Return Nothing
            If DateTime.TryParse(text, d) Then Return d
            Return EditValue
        End Function

        Protected Overrides Function CreatePopupControl() As Control
            Dim cal As New MonthCalendar() With {.MaxSelectionCount = 1}
            If TypeOf EditValue Is DateTime Then cal.SetDate(CType(EditValue, DateTime))
            AddHandler cal.DateSelected, Sub(s, e)
                                             Dim t = If(TypeOf EditValue Is DateTime, CType(EditValue, DateTime).TimeOfDay, TimeSpan.Zero)
                                             ClosePopup(e.Start.Date.Add(t), True)
                                         End Sub
            Return cal
        End Function
    End Class

    ''' A colour editor: EditValue is a Color (or its ARGB integer), picked in the colour dialog.
    Public Class ColorEdit
        Inherits PopupBaseEdit

        Public Sub New()
            Properties.TextEditStyle = TextEditStyles.DisableTextEditor
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemColorEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemColorEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemColorEdit)
            End Get
        End Property

        Friend Shared Function ToColor(value As Object) As Color
            If TypeOf value Is Color Then Return CType(value, Color)
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Color.Empty
            If TypeOf value Is String Then Return ColorTranslator.FromHtml(CStr(value))
            Return Color.FromArgb(Convert.ToInt32(value))
        End Function

        Public Property Color As Color
            Get
                Return ToColor(EditValue)
            End Get
            Set(value As Color)
                EditValue = If(Properties.StoreColorAsInteger, CObj(value.ToArgb()), value)
            End Set
        End Property

        Public Event ColorChanged As EventHandler

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent ColorChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' The drop-down button opens the standard Windows ColorDialog as a modal dialog and sets
        ''' Color only on OK. DevExpress's ColorEdit drops down its own palette popup with custom,
        ''' web and system colour tabs, which ShowSystemColors and ShowWebColors control. This stub
        ''' never reads those two settings.
        ''' </summary>
        Public Overrides Sub PerformClick(button As EditorButton)
            If button IsNot Nothing AndAlso button.Kind = ButtonPredefines.Combo AndAlso Properties.Buttons.IndexOf(button) = 0 Then
                If Properties.ReadOnly Then Return
                Using dlg As New ColorDialog() With {.Color = Color, .FullOpen = True}
                    If dlg.ShowDialog(FindForm()) = DialogResult.OK Then Color = dlg.Color
                End Using
                Return
            End If
            MyBase.PerformClick(button)
        End Sub
    End Class

    Public Class ColorPickEdit
        Inherits ColorEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemColorPickEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemColorPickEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemColorPickEdit)
            End Get
        End Property
    End Class

End Namespace
