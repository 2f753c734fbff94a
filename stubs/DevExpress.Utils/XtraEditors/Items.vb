' Stand-in for the item types of DevExpress.XtraEditors lists, combos and radio groups.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    Public Class ListBoxItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Property Value As Object
        Public Property Description As String
        Public Property Tag As Object
        Public Property Enabled As Boolean = True
        Public Overrides Function ToString() As String
            If Not String.IsNullOrEmpty(Description) Then Return Description
            Return Convert.ToString(Value)
        End Function
    End Class

    Public Class ComboBoxItem
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Property Value As Object
        Public Overrides Function ToString() As String
            Return Convert.ToString(Value)
        End Function
    End Class

    Public Class ImageComboBoxItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            Me.Value = value
            Me.Description = Convert.ToString(value)
        End Sub
        Public Sub New(description As String, value As Object)
            Me.New(description, value, -1)
        End Sub
        Public Sub New(description As String, imageIndex As Integer)
            Me.New(description, description, imageIndex)
        End Sub
        Public Sub New(description As String, value As Object, imageIndex As Integer)
            Me.Description = description
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub
        Public Property Description As String
        Public Property Value As Object
        Public Property ImageIndex As Integer = -1
        Public Property Tag As Object
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class CheckedListBoxItem
        Inherits ListBoxItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            MyBase.New(value)
        End Sub
        Public Sub New(value As Object, description As String)
            MyBase.New(value, description)
        End Sub
        Public Sub New(value As Object, isChecked As Boolean)
            MyBase.New(value)
            CheckState = If(isChecked, CheckState.Checked, CheckState.Unchecked)
        End Sub
        Public Sub New(value As Object, description As String, state As CheckState)
            MyBase.New(value, description)
            CheckState = state
        End Sub
        Public Sub New(value As Object, description As String, state As CheckState, enabled As Boolean)
            Me.New(value, description, state)
            Me.Enabled = enabled
        End Sub
        Private _checkState As CheckState
        ''' Raised when the state changes, so the list that holds the item shows it and raises its ItemCheck.
        Friend Event CheckStateChanged As EventHandler
        Public Property CheckState As CheckState
            Get
                Return _checkState
            End Get
            Set(value As CheckState)
                If value = _checkState Then Return
                _checkState = value
                RaiseEvent CheckStateChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Checked As Boolean
            Get
                Return CheckState = CheckState.Checked
            End Get
            Set(value As Boolean)
                CheckState = If(value, CheckState.Checked, CheckState.Unchecked)
            End Set
        End Property
    End Class

    Public Class RadioGroupItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Sub New(value As Object, description As String, enabled As Boolean)
            Me.New(value, description)
            Me.Enabled = enabled
        End Sub
        Public Sub New(value As Object, description As String, enabled As Boolean, tag As Object)
            Me.New(value, description, enabled)
            Me.Tag = tag
        End Sub
        Public Property Value As Object
        Public Property Description As String
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
    End Class

    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String)
            Me.FieldName = fieldName
            Me.Caption = fieldName
        End Sub
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer)
            Me.New(fieldName, caption)
            Me.Width = width
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As DevExpress.Utils.FormatType, formatString As String, visible As Boolean, alignment As DevExpress.Utils.HorzAlignment)
            Me.New(fieldName, caption, width)
            Me.FormatType = formatType
            Me.FormatString = formatString
            Me.Visible = visible
            Me.Alignment = alignment
        End Sub
        ''' <summary>
        ''' sortOrder is accepted and dropped here, as is allowSort in the next overload, since this
        ''' stub's column has no SortOrder or AllowSort property, unlike DevExpress's
        ''' LookUpColumnInfo, which keeps both.
        ''' </summary>
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As DevExpress.Utils.FormatType, formatString As String, visible As Boolean, alignment As DevExpress.Utils.HorzAlignment, sortOrder As Object)
            Me.New(fieldName, caption, width, formatType, formatString, visible, alignment)
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As DevExpress.Utils.FormatType, formatString As String, visible As Boolean, alignment As DevExpress.Utils.HorzAlignment, sortOrder As Object, allowSort As DevExpress.Utils.DefaultBoolean)
            Me.New(fieldName, caption, width, formatType, formatString, visible, alignment)
        End Sub
        Public Property FieldName As String
        Public Property Caption As String
        Public Property Width As Integer = 20
        Public Property FormatType As DevExpress.Utils.FormatType
        Public Property FormatString As String
        Public Property Visible As Boolean = True
        Public Property Alignment As DevExpress.Utils.HorzAlignment
    End Class

    ''' A list of items that tells its owner when it changes.
    Public Class NotifyingCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Private _lock As Integer
        ''' <summary>
        ''' CollectionChanged carries only EventArgs.Empty, so a handler cannot tell what changed,
        ''' unlike DevExpress's item collections, whose change event names the action and the
        ''' element.
        ''' </summary>
        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(items As IEnumerable(Of T))
            BeginUpdate()
            For Each it In items
                Add(it)
            Next
            EndUpdate()
        End Sub

        Public Sub BeginUpdate()
            _lock += 1
        End Sub

        Public Sub EndUpdate()
            _lock -= 1
            RaiseChanged()
        End Sub

        Protected Sub RaiseChanged()
            If _lock = 0 Then RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            RaiseChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseChanged()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            RaiseChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseChanged()
        End Sub
    End Class

    Public Class ComboBoxItemCollection
        Inherits NotifyingCollection(Of Object)
        Public Shadows Sub AddRange(items As Object())
            MyBase.AddRange(items)
        End Sub
    End Class

    Public Class ImageComboBoxItemCollection
        Inherits NotifyingCollection(Of ImageComboBoxItem)

        Public Overloads Sub Add(description As String, value As Object, imageIndex As Integer)
            Add(New ImageComboBoxItem(description, value, imageIndex))
        End Sub

        Public Shadows Sub AddRange(items As ImageComboBoxItem())
            MyBase.AddRange(items)
        End Sub

        Public Function GetItem(value As Object) As ImageComboBoxItem
            Return Me.FirstOrDefault(Function(i) Object.Equals(i.Value, value) OrElse (i.Value IsNot Nothing AndAlso value IsNot Nothing AndAlso i.Value.ToString() = value.ToString() AndAlso i.Value.GetType() IsNot value.GetType() AndAlso IsNumeric(i.Value) AndAlso IsNumeric(value) AndAlso CDec(i.Value) = CDec(value)))
        End Function

        Public Sub AddEnum(enumType As Type)
            For Each v In [Enum].GetValues(enumType)
                Add(New ImageComboBoxItem(v.ToString(), v, -1))
            Next
        End Sub
    End Class

    Public Class CheckedListBoxItemCollection
        Inherits NotifyingCollection(Of CheckedListBoxItem)

        Public Overloads Sub Add(value As Object)
            Add(New CheckedListBoxItem(value))
        End Sub

        Public Overloads Sub Add(value As Object, description As String)
            Add(New CheckedListBoxItem(value, description))
        End Sub

        Public Overloads Sub Add(value As Object, isChecked As Boolean)
            Add(New CheckedListBoxItem(value, isChecked))
        End Sub

        Public Overloads Sub Add(value As Object, description As String, state As CheckState, enabled As Boolean)
            Add(New CheckedListBoxItem(value, description, state, enabled))
        End Sub

        Public Shadows Sub AddRange(items As CheckedListBoxItem())
            MyBase.AddRange(items)
        End Sub

        Public Function GetCheckedValues() As List(Of Object)
            Return Me.Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) i.Value).ToList()
        End Function

        Public Function GetItemByValue(itemValue As Object) As CheckedListBoxItem
            Return Me.FirstOrDefault(Function(i) Object.Equals(i.Value, itemValue))
        End Function
    End Class

    Public Class RadioGroupItemCollection
        Inherits NotifyingCollection(Of RadioGroupItem)
        Public Shadows Sub AddRange(items As RadioGroupItem())
            MyBase.AddRange(items)
        End Sub
        Public Function GetItemIndexByValue(value As Object) As Integer
            For i = 0 To Count - 1
                If Object.Equals(Me(i).Value, value) Then Return i
            Next
            Return -1
        End Function
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits NotifyingCollection(Of LookUpColumnInfo)
        Public Shadows Sub AddRange(items As LookUpColumnInfo())
            MyBase.AddRange(items)
        End Sub
        Default Public Overloads ReadOnly Property Item(fieldName As String) As LookUpColumnInfo
            Get
                Return Me.FirstOrDefault(Function(c) c.FieldName = fieldName)
            End Get
        End Property
    End Class

End Namespace
