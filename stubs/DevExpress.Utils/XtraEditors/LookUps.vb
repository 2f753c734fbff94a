' Stand-in for DevExpress.XtraEditors lookups (LookUpEdit, GridLookUpEdit, SearchLookUpEdit, CheckedComboBoxEdit): the popup lists the
' DataSource rows by DisplayMember, EditValue is the chosen row's ValueMember.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.Repository

    ''' Reads rows and member values of any data source the code hands in (lists, DataTables, XPO collections, binding sources).
    Friend NotInheritable Class DataSourceReader

        Public Shared Function GetRows(dataSource As Object, Optional dataMember As String = "") As IList
            If dataSource Is Nothing Then Return New Object() {}
            Dim list = TryCast(ListBindingHelper.GetList(dataSource, If(dataMember, "")), IList)
            If list IsNot Nothing Then Return list
            Dim en = TryCast(dataSource, IEnumerable)
            If en IsNot Nothing Then Return en.Cast(Of Object)().ToList()
            Return New Object() {}
        End Function

        ''' The value of a member (a dotted path allowed) of a row; the row itself for an empty member.
        Public Shared Function GetValue(row As Object, member As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(member) Then Return row
            Dim current = row
            For Each part In member.Split("."c)
                If current Is Nothing Then Return Nothing
                Dim pd = TypeDescriptor.GetProperties(current).Find(part, True)
                If pd Is Nothing AndAlso part = "This" Then Continue For
                If pd Is Nothing Then
                    Dim drv = TryCast(current, DataRowView)
                    If drv IsNot Nothing AndAlso drv.Row.Table.Columns.Contains(part) Then
                        current = drv(part)
                        Continue For
                    End If
                    Return Nothing
                End If
                current = pd.GetValue(current)
            Next
            Return current
        End Function

        Public Shared Function SameValue(a As Object, b As Object) As Boolean
            If Object.Equals(a, b) Then Return True
            If a Is Nothing OrElse b Is Nothing OrElse TypeOf a Is DBNull OrElse TypeOf b Is DBNull Then Return False
            If IsNumeric(a) AndAlso IsNumeric(b) AndAlso TypeOf a IsNot String AndAlso TypeOf b IsNot String Then
                Return Convert.ToDecimal(a) = Convert.ToDecimal(b)
            End If
            Return False
        End Function

        Public Shared Function MemberNames(dataSource As Object) As List(Of String)
            Dim props = ListBindingHelper.GetListItemProperties(dataSource)
            Return props.Cast(Of PropertyDescriptor)().Where(Function(p) p.PropertyType.IsPrimitive OrElse p.PropertyType Is GetType(String) OrElse
                                                                  p.PropertyType Is GetType(Decimal) OrElse p.PropertyType Is GetType(DateTime) OrElse
                                                                  p.PropertyType.IsEnum OrElse Nullable.GetUnderlyingType(p.PropertyType) IsNot Nothing).
                                                      Select(Function(p) p.Name).ToList()
        End Function
    End Class

    Public Enum SearchMode
        AutoComplete
        AutoFilter
        AutoSearch
        OnlyInPopup
    End Enum

    Public Enum BestFitMode
        None
        BestFit
        BestFitResizePopup
    End Enum

    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase

        Private _dataSource As Object
        Private _displayMember As String = ""
        Private _valueMember As String = ""

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                OwnerEdit?.OnPropertiesChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = If(value, "")
                OwnerEdit?.OnPropertiesChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = If(value, "")
                OwnerEdit?.OnPropertiesChanged()
            End Set
        End Property

        Public Property SearchMode As SearchMode
        Public Property BestFitMode As BestFitMode
        Public Property AutoComplete As Boolean = True
        Public Property CaseSensitiveSearch As Boolean
        Public Property KeyMember As String

        ''' <summary>
        ''' Declared as a plain EventHandler and never raised in this stub; DevExpress raises
        ''' ProcessNewValue, with its own event arguments, when typed text matches no row, so that a
        ''' handler can add that value.
        ''' </summary>
        Public Event ProcessNewValue As EventHandler

        Public Function GetRows() As IList
            Return DataSourceReader.GetRows(_dataSource)
        End Function

        ''' The row whose ValueMember equals the key (the row itself when no ValueMember is set).
        Public Overridable Function GetRowByKeyValue(keyValue As Object) As Object
            If keyValue Is Nothing OrElse TypeOf keyValue Is DBNull Then Return Nothing
            For Each row In GetRows()
                If DataSourceReader.SameValue(GetKeyValue(row), keyValue) Then Return row
            Next
            Return Nothing
        End Function

        Public Function GetDataSourceRowByKeyValue(keyValue As Object) As Object
            Return GetRowByKeyValue(keyValue)
        End Function

        Public Function GetKeyValue(row As Object) As Object
            Return DataSourceReader.GetValue(row, _valueMember)
        End Function

        Public Function GetDisplayValueByKeyValue(keyValue As Object) As Object
            Dim row = GetRowByKeyValue(keyValue)
            If row Is Nothing Then Return Nothing
            Return DataSourceReader.GetValue(row, _displayMember)
        End Function

        Public Function GetKeyValueByDisplayText(displayText As String) As Object
            For Each row In GetRows()
                If Convert.ToString(DataSourceReader.GetValue(row, _displayMember)) = displayText Then Return GetKeyValue(row)
            Next
            Return Nothing
        End Function

        Public Function GetRowDisplayText(row As Object) As String
            Return Convert.ToString(DataSourceReader.GetValue(row, _displayMember))
        End Function

        Protected Overrides Function FormatValue(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return NullText
            Dim row = GetRowByKeyValue(editValue)
            If row Is Nothing Then Return If(_dataSource Is Nothing, Convert.ToString(editValue), NullText)
            Return GetRowDisplayText(row)
        End Function

        ''' <summary>
        ''' Does nothing in this stub, whereas DevExpress uses ForceInitialize to finish the
        ''' editor's initialization at once.
        ''' </summary>
        Public Sub ForceInitialize()
        End Sub
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public ReadOnly Property Columns As New LookUpColumnInfoCollection()
        Public Property ShowHeader As Boolean = True
        Public Property ShowFooter As Boolean = True
        Public Property DropDownRows As Integer = 7
        Public Property SortColumnIndex As Integer
        Public Property ShowLines As Boolean = True

        ''' Adds a column for each plain member of the data source.
        Public Sub PopulateColumns()
            Columns.Clear()
            For Each member In DataSourceReader.MemberNames(DataSource)
                Columns.Add(New LookUpColumnInfo(member))
            Next
        End Sub

        Public Function GetDataSourceValue(fieldName As String, rowIndex As Integer) As Object
            Dim rows = GetRows()
            If rowIndex < 0 OrElse rowIndex >= rows.Count Then Return Nothing
            Return DataSourceReader.GetValue(rows(rowIndex), fieldName)
        End Function

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New LookUpEdit()
        End Function
    End Class

    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItemPopupBase

        Public Sub New()
            TextEditStyle = TextEditStyles.DisableTextEditor
        End Sub

        Public ReadOnly Property Items As New CheckedListBoxItemCollection()
        Public Property DataSource As Object
        Public Property DisplayMember As String = ""
        Public Property ValueMember As String = ""
        Public Property SeparatorChar As Char = ","c
        Public Property AllowMultiSelect As Boolean
        Public Property SelectAllItemVisible As Boolean = True
        Public Property SelectAllItemCaption As String = "(Select All)"
        Public Property SynchronizeEditValueWithCheckedItems As Boolean = True
        Public Property EditValueType As Integer
        Public Property DropDownRows As Integer = 7

        ''' Items from the DataSource when one is set, else the Items list.
        Friend Function EffectiveItems() As List(Of CheckedListBoxItem)
            If DataSource Is Nothing Then Return Items.ToList()
            Dim result As New List(Of CheckedListBoxItem)
            For Each row In DataSourceReader.GetRows(DataSource)
                result.Add(New CheckedListBoxItem(DataSourceReader.GetValue(row, ValueMember), Convert.ToString(DataSourceReader.GetValue(row, DisplayMember))))
            Next
            Return result
        End Function

        Public Function GetCheckedItems() As Object
            Return String.Join(SeparatorChar & " ", Items.Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) Convert.ToString(i.Value)))
        End Function

        Protected Overrides Function FormatValue(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return NullText
            Dim values = Convert.ToString(editValue).Split(SeparatorChar).Select(Function(v) v.Trim()).ToList()
            Dim texts = EffectiveItems().Where(Function(i) values.Contains(Convert.ToString(i.Value))).Select(Function(i) i.ToString()).ToList()
            Return If(texts.Count = 0, Convert.ToString(editValue), String.Join(SeparatorChar & " ", texts))
        End Function

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New CheckedComboBoxEdit()
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    ''' The base of the lookups: the popup lists the rows by DisplayMember.
    Public Class LookUpEditBase
        Inherits PopupBaseEdit

        Public Sub New()
            ' Typing is switched off for every lookup in this stub, whereas DevExpress lookups by
            ' default have a text box the user can type into to search the rows.
            Properties.TextEditStyle = TextEditStyles.DisableTextEditor
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemLookUpEditBase()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEditBase
            Get
                Return CType(MyBase.Properties, RepositoryItemLookUpEditBase)
            End Get
        End Property

        Public Event SelectionChanged As EventHandler(Of PopupSelectionChangedEventArgs)

        Public Function GetSelectedDataRow() As Object
            Return Properties.GetRowByKeyValue(EditValue)
        End Function

        ''' The text the user has typed to search by (empty when the box shows the value's own text).
        Public Function GetAutoSearchTextFilter() As String
            Dim typed = Box.Text
            If typed = GetDisplayText(EditValue) Then Return ""
            Return typed
        End Function

        Public Function GetColumnValue(fieldName As String) As Object
            Return DataSourceReader.GetValue(GetSelectedDataRow(), fieldName)
        End Function

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent SelectionChanged(Me, New PopupSelectionChangedEventArgs())
        End Sub

        Protected Overrides Function ParseEditText(text As String) As Object
            Dim key = Properties.GetKeyValueByDisplayText(text)
            Return If(key, If(text = "", Nothing, EditValue))
        End Function

        ''' The popup: a grid of the rows; a click or Enter picks the row's ValueMember.
        Protected Overrides Function CreatePopupControl() As Control
            Dim rows = Properties.GetRows()
            ' The height fits at most ten rows and ignores DropDownRows, which sets how many rows
            ' are visible in DevExpress: 3 rows give 3*22+26 = 92 pixels, while 40 rows give
            ' 10*22+26 = 246.
            Dim grid As New DataGridView() With {.ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
                                                 .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False,
                                                 .RowHeadersVisible = False, .AutoGenerateColumns = False,
                                                 .Height = Math.Min(rows.Count, 10) * 22 + 26, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
            Dim shown = PopupColumns()
            ' Header visibility depends only on the column count here and ignores ShowHeader,
            ' which decides it in DevExpress.
            grid.ColumnHeadersVisible = shown.Count > 1
            For Each c In shown
                grid.Columns.Add(New DataGridViewTextBoxColumn() With {.HeaderText = c.Value, .Name = c.Key})
            Next
            Dim current = GetSelectedDataRow()
            For Each row In rows
                Dim cells = shown.Select(Function(c) CObj(Convert.ToString(DataSourceReader.GetValue(row, c.Key)))).ToArray()
                Dim i = grid.Rows.Add(cells)
                grid.Rows(i).Tag = row
                If row Is current Then grid.Rows(i).Selected = True
            Next
            Dim pick = Sub()
                           If grid.CurrentRow IsNot Nothing Then ClosePopup(Properties.GetKeyValue(grid.CurrentRow.Tag), True)
                       End Sub
            AddHandler grid.CellClick, Sub(s, e) If e.RowIndex >= 0 Then pick()
            AddHandler grid.KeyDown, Sub(s, e)
                                         If e.KeyCode = Keys.Enter Then
                                             pick()
                                             e.Handled = True
                                         End If
                                     End Sub
            Return grid
        End Function

        ''' The columns the popup shows: field name and caption.
        Protected Overridable Function PopupColumns() As List(Of KeyValuePair(Of String, String))
            Return New List(Of KeyValuePair(Of String, String)) From {New KeyValuePair(Of String, String)(Properties.DisplayMember, Properties.DisplayMember)}
        End Function
    End Class

    Public Class LookUpEdit
        Inherits LookUpEditBase

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemLookUpEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property

        Public Property ItemIndex As Integer
            Get
                Dim row = GetSelectedDataRow()
                Return If(row Is Nothing, -1, Properties.GetRows().IndexOf(row))
            End Get
            Set(value As Integer)
                Dim rows = Properties.GetRows()
                EditValue = If(value >= 0 AndAlso value < rows.Count, Properties.GetKeyValue(rows(value)), Nothing)
            End Set
        End Property

        Protected Overrides Function PopupColumns() As List(Of KeyValuePair(Of String, String))
            Dim visible = Properties.Columns.Where(Function(c) c.Visible).ToList()
            If visible.Count = 0 Then Return MyBase.PopupColumns()
            Return visible.Select(Function(c) New KeyValuePair(Of String, String)(c.FieldName, c.Caption)).ToList()
        End Function
    End Class

    ''' Check boxes in a drop-down: EditValue is the checked values joined by SeparatorChar.
    Public Class CheckedComboBoxEdit
        Inherits PopupBaseEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCheckedComboBoxEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckedComboBoxEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemCheckedComboBoxEdit)
            End Get
        End Property

        Public Sub CheckAll()
            SetAll(CheckState.Checked)
        End Sub

        Public Sub UnCheckAll()
            SetAll(CheckState.Unchecked)
        End Sub

        Private Sub SetAll(state As CheckState)
            ' Only the Items collection is changed, so with a DataSource set the items that
            ' EffectiveItems builds from the rows all stay unchecked and none of their values
            ' reaches the EditValue; DevExpress CheckAll checks every item the editor lists.
            For Each it In Properties.Items
                it.CheckState = state
            Next
            SetEditValueFromItems(Properties.EffectiveItems())
        End Sub

        Public Overloads Sub SetEditValue(value As Object)
            EditValue = value
        End Sub

        Private Sub SetEditValueFromItems(items As List(Of CheckedListBoxItem))
            Dim v = String.Join(Properties.SeparatorChar & " ", items.Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) Convert.ToString(i.Value)))
            SetEditValue(If(v = "", Nothing, v), False)
        End Sub

        ''' Keeps the items' check states in step with EditValue.
        Protected Overrides Sub OnEditValueChanged()
            If Properties.SynchronizeEditValueWithCheckedItems Then
                Dim values = Convert.ToString(EditValue).Split(Properties.SeparatorChar).Select(Function(v) v.Trim()).ToList()
                For Each it In Properties.Items
                    it.CheckState = If(values.Contains(Convert.ToString(it.Value)), CheckState.Checked, CheckState.Unchecked)
                Next
            End If
            MyBase.OnEditValueChanged()
        End Sub

        Protected Overrides Function CreatePopupControl() As Control
            Dim items = Properties.EffectiveItems()
            Dim values = Convert.ToString(EditValue).Split(Properties.SeparatorChar).Select(Function(v) v.Trim()).ToList()
            Dim list As New CheckedListBox() With {.CheckOnClick = True, .IntegralHeight = False, .Height = Math.Max(1, Math.Min(Properties.DropDownRows, items.Count)) * 18 + 4}
            For Each it In items
                list.Items.Add(it, values.Contains(Convert.ToString(it.Value)) OrElse it.CheckState = CheckState.Checked)
            Next
            AddHandler list.ItemCheck, Sub(s, e)
                                           Dim it = CType(list.Items(e.Index), CheckedListBoxItem)
                                           it.CheckState = e.NewValue
                                           SetEditValueFromItems(items)
                                       End Sub
            Return list
        End Function
    End Class

End Namespace
