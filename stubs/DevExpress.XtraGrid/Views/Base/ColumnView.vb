' Stand-in for the XtraGrid column views: rows of the GridControl's data source, filtered, sorted and summed by columns.
Imports System.ComponentModel
Imports System.Xml.Linq
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)
    Public Delegate Sub CustomColumnDataEventHandler(sender As Object, e As CustomColumnDataEventArgs)
    Public Delegate Sub CustomColumnDisplayTextEventHandler(sender As Object, e As CustomColumnDisplayTextEventArgs)
    Public Delegate Sub FocusedRowObjectChangedEventHandler(sender As Object, e As FocusedRowObjectChangedEventArgs)
    Public Delegate Sub RowObjectEventHandler(sender As Object, e As RowObjectEventArgs)

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
    End Class

    Public Class CustomColumnDataEventArgs
        Inherits EventArgs
        Public Sub New(column As GridColumn, listSourceRowIndex As Integer, row As Object, value As Object, isGetData As Boolean)
            Me.Column = column
            Me.ListSourceRowIndex = listSourceRowIndex
            Me.Row = row
            Me.Value = value
            Me.IsGetData = isGetData
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public ReadOnly Property Row As Object
        Public Property Value As Object
        Public ReadOnly Property IsGetData As Boolean
        Public ReadOnly Property IsSetData As Boolean
            Get
                Return Not IsGetData
            End Get
        End Property
    End Class

    Public Class CustomColumnDisplayTextEventArgs
        Inherits EventArgs
        Public Sub New(column As GridColumn, listSourceRowIndex As Integer, value As Object, displayText As String)
            Me.Column = column
            Me.ListSourceRowIndex = listSourceRowIndex
            Me.Value = value
            Me.DisplayText = displayText
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
    End Class

    ''' The focused row's handle and object; read as a RowObjectEventArgs too.
    Public Class FocusedRowObjectChangedEventArgs
        Inherits RowObjectEventArgs
        Public Sub New(focusedRowHandle As Integer, row As Object)
            MyBase.New(focusedRowHandle, row)
            Me.FocusedRowHandle = focusedRowHandle
        End Sub
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    Public Class RowObjectEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, row As Object)
            Me.RowHandle = rowHandle
            Me.Row = row
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Row As Object
    End Class

    ''' A selected cell: its row and column.
    Public Class GridCell
        Public Sub New(rowHandle As Integer, column As GridColumn)
            Me.RowHandle = rowHandle
            Me.Column = column
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
    End Class

    ''' The view's filter, as the criteria it holds.
    Public Class ViewFilter
        Private ReadOnly _view As ColumnView
        Friend Sub New(view As ColumnView)
            _view = view
        End Sub
        Public ReadOnly Property Criteria As CriteriaOperator
            Get
                Return _view.ActiveFilterCriteria
            End Get
        End Property
        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return _view.ActiveFilterCriteria Is Nothing
            End Get
        End Property
        ''' The count of conditions joined by And at the top of the filter.
        Public ReadOnly Property Count As Integer
            Get
                Dim c = _view.ActiveFilterCriteria
                If c Is Nothing Then Return 0
                Dim g = TryCast(c, GroupOperator)
                If g IsNot Nothing AndAlso g.OperatorType = GroupOperatorType.And Then Return g.Operands.Count
                Return 1
            End Get
        End Property
        Public Sub Clear()
            _view.ActiveFilterCriteria = Nothing
        End Sub
    End Class

    Public Class ColumnViewOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AutoPopulateColumns As Boolean = True
        Public Property AllowAddRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowDeleteRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowPixelScrolling As DefaultBoolean = DefaultBoolean.Default
        Public Property AlignGroupSummaryInGroupRow As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class ColumnViewOptionsFind
        Public Property AllowFindPanel As Boolean = True
        Public Property AllowMruItems As Boolean = True
        Public Property AlwaysVisible As Boolean
        Public Property FindDelay As Integer = 1000
        Public Property FindMode As DevExpress.XtraEditors.FindMode
        Public Property SearchInPreview As Boolean
        Public Property ShowClearButton As Boolean = True
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowFindButton As Boolean = True
    End Class

    Public Class ColumnViewOptionsFilter
        Public Property AllowFilterEditor As Boolean = True
        Public Property AllowFilterIncrementalSearch As Boolean = True
        Public Property AllowMRUFilterList As Boolean = True
        Public Property ColumnFilterPopupMaxRecordsCount As Integer = -1
        Public Property UseNewCustomFilterDialog As Boolean
    End Class

    Public Class OptionsColumnLayout
        Public Property StoreAllOptions As Boolean
        Public Property StoreAppearance As Boolean
        Public Property StoreLayout As Boolean = True
        Public Property AddNewColumns As Boolean = True
        Public Property RemoveOldColumns As Boolean = True
    End Class

    Public Class OptionsLayoutGrid
        Public Property StoreAllOptions As Boolean
        Public Property StoreAppearance As Boolean
        Public Property StoreDataSettings As Boolean = True
        Public Property StoreVisualOptions As Boolean = True
        Public Property StoreFormatRules As Boolean
        Public ReadOnly Property Columns As New OptionsColumnLayout()
    End Class

    Public Class ColumnViewOptionsSelection
        Public Property MultiSelect As Boolean
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceFocusedRow As Boolean = True
    End Class

    Public Class ColumnViewOptionsView
        Public Property ShowFilterPanelMode As ShowFilterPanelMode = ShowFilterPanelMode.Default
        Public Property FilterCriteriaDisplayStyle As DevExpress.XtraEditors.FilterCriteriaDisplayStyle
        Public Property WaitAnimationOptions As Object
    End Class

    ''' A view whose rows are the items of the GridControl's data source, with columns over their fields.
    Partial Public Class ColumnView
        Inherits BaseView

        Public Const InvalidRowHandle As Integer = GridControl.InvalidRowHandle

        Private _list As IList
        Private _source As Object
        Private _boundList As IBindingList
        Private _rows As New List(Of Integer)
        Private _dataDirty As Boolean = True
        Private _summariesDirty As Boolean = True
        Private _focusedRowHandle As Integer = InvalidRowHandle
        Private _focusedRow As Object
        Private _focusedColumn As GridColumn
        Private ReadOnly _selected As New List(Of Integer)
        Private _filter As CriteriaOperator
        Private _filterEnabled As Boolean = True
        Private _populating As Boolean
        Private ReadOnly _getters As New Dictionary(Of String, Func(Of Object, Object))
        Private _selectionLock As Integer

        Public Sub New()
            Columns = CreateColumnCollection()
            SortInfo = New GridColumnSortInfoCollection(Me)
            ActiveFilter = New ViewFilter(Me)
            _optionsBehavior = CreateOptionsBehavior()
            _optionsSelection = CreateOptionsSelection()
            _optionsView = CreateOptionsView()
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property SortInfo As GridColumnSortInfoCollection
        Public ReadOnly Property ActiveFilter As ViewFilter
        Public ReadOnly Property FormatRules As New GridFormatRuleCollection()
        Public ReadOnly Property FormatConditions As New StyleFormatConditionCollection()
        Public ReadOnly Property OptionsFind As New ColumnViewOptionsFind()
        Public ReadOnly Property OptionsFilter As New ColumnViewOptionsFilter()
        Public ReadOnly Property OptionsLayout As New OptionsLayoutGrid()

        Private ReadOnly _optionsBehavior As ColumnViewOptionsBehavior
        Private ReadOnly _optionsSelection As ColumnViewOptionsSelection
        Private ReadOnly _optionsView As ColumnViewOptionsView

        Public ReadOnly Property OptionsBehavior As ColumnViewOptionsBehavior
            Get
                Return _optionsBehavior
            End Get
        End Property

        Public ReadOnly Property OptionsSelection As ColumnViewOptionsSelection
            Get
                Return _optionsSelection
            End Get
        End Property

        Public ReadOnly Property OptionsView As ColumnViewOptionsView
            Get
                Return _optionsView
            End Get
        End Property

        Protected Overridable Function CreateOptionsBehavior() As ColumnViewOptionsBehavior
            Return New ColumnViewOptionsBehavior()
        End Function

        Protected Overridable Function CreateOptionsSelection() As ColumnViewOptionsSelection
            Return New ColumnViewOptionsSelection()
        End Function

        Protected Overridable Function CreateOptionsView() As ColumnViewOptionsView
            Return New ColumnViewOptionsView()
        End Function

        Protected Overridable Function CreateColumnCollection() As GridColumnCollection
            Return New GridColumnCollection(Me)
        End Function

        ''' Makes a column of the view's own kind (banded views make banded columns).
        Protected Friend Overridable Function CreateColumn() As GridColumn
            Return New GridColumn()
        End Function

#Region "Events"

        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event CellValueChanging As CellValueChangedEventHandler
        Public Event CustomUnboundColumnData As CustomColumnDataEventHandler
        Public Event CustomColumnDisplayText As CustomColumnDisplayTextEventHandler
        Public Event FocusedRowObjectChanged As FocusedRowObjectChangedEventHandler
        Public Event SelectionChanged As EventHandler(Of SelectionChangedEventArgs)
        Public Event RowDeleted As EventHandler(Of RowDeletedEventArgs)
        Public Event RowUpdated As RowObjectEventHandler
        Public Event ColumnFilterChanged As EventHandler
        Public Event SubstituteFilter As EventHandler(Of SubstituteFilterEventArgs)
        Public Event CustomSummaryCalculate As EventHandler(Of CustomSummaryEventArgs)
        Public Event DataSourceChanged As EventHandler

#End Region

#Region "Data"

        ''' The object the view's rows come from: the GridControl's data source, or the master row's relation.
        Public Overrides ReadOnly Property DataSource As Object
            Get
                EnsureData()
                Return _source
            End Get
        End Property

        ''' The list the rows are read from (a DataTable gives its DataView).
        Friend ReadOnly Property SourceList As IList
            Get
                EnsureData()
                Return _list
            End Get
        End Property

        ''' Where the rows come from: the master row's relation for a detail view, else the GridControl's data source.
        Protected Overridable Function GetSourceObject() As Object
            If ParentView IsNot Nothing Then Return _detailSource
            If GridControl Is Nothing Then Return Nothing
            ' Level templates show no rows of their own; their copies for master rows do.
            If GridControl.MainView IsNot Me Then Return Nothing
            Return GridControl.DataSource
        End Function

        Private _detailSource As Object

        Friend Sub SetDetailSource(source As Object)
            _detailSource = source
            InvalidateData()
        End Sub

        Protected Friend Overrides Sub OnGridControlChanged()
            InvalidateData()
        End Sub

        ''' Marks the rows to be read again from the data source.
        Friend Sub InvalidateData()
            _dataDirty = True
            _summariesDirty = True
            _getters.Clear()
            RequestDisplayUpdate()
        End Sub

        Friend Sub InvalidateSummaries()
            _summariesDirty = True
        End Sub

        Public Overrides Sub RefreshData()
            InvalidateData()
            If IsUpdateLocked Then Return
            EnsureData()
            UpdateDisplay()
        End Sub

        ''' Reads the data source's rows, keeping those that fit the filter, in the order of the sort columns.
        Friend Sub EnsureData()
            If Not _dataDirty Then Return
            _dataDirty = False
            Dim source = GetSourceObject()
            If source IsNot _source Then
                _source = source
                If _boundList IsNot Nothing Then RemoveHandler _boundList.ListChanged, AddressOf OnListChanged
                _list = Nothing
                _boundList = Nothing
                If source IsNot Nothing Then
                    Dim member = If(ParentView Is Nothing AndAlso GridControl IsNot Nothing, GridControl.DataMember, "")
                    _list = TryCast(ListBindingHelper.GetList(source, If(member, "")), IList)
                    If _list Is Nothing AndAlso TypeOf source Is IEnumerable Then
                        _list = CType(source, IEnumerable).Cast(Of Object)().ToList()
                    End If
                End If
                _boundList = TryCast(_list, IBindingList)
                If _boundList IsNot Nothing Then AddHandler _boundList.ListChanged, AddressOf OnListChanged
                _getters.Clear()
                _selected.Clear()
                If _list IsNot Nothing AndAlso Columns.Count = 0 AndAlso OptionsBehavior.AutoPopulateColumns Then PopulateColumns()
                RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
            End If
            Dim rows As New List(Of Integer)
            If _list IsNot Nothing Then
                Dim criteria = CombinedFilter()
                For i = 0 To _list.Count - 1
                    If (criteria Is Nothing OrElse Fits(criteria, i)) AndAlso FitsFindText(i) Then rows.Add(i)
                Next
                SortRows(rows)
            End If
            _rows = rows
            _summariesDirty = True
            RestoreFocus()
        End Sub

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.PropertyDescriptorAdded OrElse
               e.ListChangedType = ListChangedType.PropertyDescriptorDeleted OrElse
               e.ListChangedType = ListChangedType.PropertyDescriptorChanged Then _getters.Clear()
            _dataDirty = True
            _summariesDirty = True
            RequestDisplayUpdate()
        End Sub

        ''' Keeps the focus on the same row object; the first row is focused when it is gone.
        Private Sub RestoreFocus()
            Dim handle = InvalidRowHandle
            If _focusedRow IsNot Nothing Then
                Dim si = IndexInList(_focusedRow)
                If si >= 0 Then handle = _rows.IndexOf(si)
            End If
            If handle < 0 AndAlso _rows.Count > 0 Then handle = If(_focusedRowHandle >= 0, Math.Min(_focusedRowHandle, _rows.Count - 1), 0)
            SetFocusedRowCore(handle)
        End Sub

        Private Function IndexInList(row As Object) As Integer
            If _list Is Nothing OrElse row Is Nothing Then Return -1
            Try
                Return _list.IndexOf(row)
            Catch ex As Exception
                Return -1
            End Try
        End Function

        ''' Adds a column for each field of the data source's items.
        Public Sub PopulateColumns()
            If _populating Then Return
            _populating = True
            Try
                Dim list = If(_list, TryCast(ListBindingHelper.GetList(GetSourceObject()), IList))
                If list Is Nothing Then Return
                Columns.Clear()
                For Each pd As PropertyDescriptor In ListBindingHelper.GetListItemProperties(list)
                    If Not pd.IsBrowsable Then Continue For
                    If GetType(IList).IsAssignableFrom(pd.PropertyType) AndAlso pd.PropertyType IsNot GetType(Byte()) Then Continue For
                    Columns.AddField(pd.Name)
                Next
            Finally
                _populating = False
            End Try
        End Sub

        Public Sub PopulateColumns(dataSource As Object)
            ' The dataSource argument is ignored in this stub, and the columns are rebuilt from
            ' the view's own source. XtraGrid's overload creates the columns from the fields of
            ' the object it is given.
            PopulateColumns()
        End Sub

        Friend Function GetFieldType(fieldName As String) As Type
            If _list Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            Dim pd = ListBindingHelper.GetListItemProperties(_list).Find(fieldName, True)
            If pd IsNot Nothing Then Return pd.PropertyType
            Return Nothing
        End Function

        ''' Reads a field of a row: a property of the list's items, or a path of properties ("Customer.Name").
        Friend Function GetFieldValue(row As Object, fieldName As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            Dim getter As Func(Of Object, Object) = Nothing
            If Not _getters.TryGetValue(fieldName, getter) Then
                getter = MakeGetter(fieldName)
                _getters(fieldName) = getter
            End If
            Return getter(row)
        End Function

        Private Function MakeGetter(fieldName As String) As Func(Of Object, Object)
            Dim name = fieldName.TrimEnd("!"c)
            If _list IsNot Nothing Then
                Dim pd = ListBindingHelper.GetListItemProperties(_list).Find(name, True)
                If pd IsNot Nothing Then Return Function(r) pd.GetValue(r)
            End If
            Dim parts = name.Split("."c)
            Return Function(r)
                       Dim current = r
                       For Each part In parts
                           If current Is Nothing OrElse TypeOf current Is DBNull Then Return Nothing
                           Dim p = TypeDescriptor.GetProperties(current).Find(part, True)
                           If p Is Nothing Then Return Nothing
                           current = p.GetValue(current)
                       Next
                       Return current
                   End Function
        End Function

        Private Sub SetFieldValue(row As Object, fieldName As String, value As Object)
            Dim name = fieldName.TrimEnd("!"c)
            Dim parts = name.Split("."c)
            Dim target = row
            For i = 0 To parts.Length - 2
                Dim p = TypeDescriptor.GetProperties(target).Find(parts(i), True)
                If p Is Nothing Then Return
                target = p.GetValue(target)
                If target Is Nothing Then Return
            Next
            Dim pd = TypeDescriptor.GetProperties(target).Find(parts(parts.Length - 1), True)
            If pd Is Nothing OrElse pd.IsReadOnly Then Return
            pd.SetValue(target, ConvertTo(value, pd.PropertyType))
        End Sub

        Friend Shared Function ConvertTo(value As Object, type As Type) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then
                If type.IsValueType AndAlso Nullable.GetUnderlyingType(type) Is Nothing Then Return Activator.CreateInstance(type)
                Return If(TypeOf value Is DBNull AndAlso type Is GetType(Object), value, Nothing)
            End If
            Dim t = If(Nullable.GetUnderlyingType(type), type)
            If t.IsInstanceOfType(value) Then Return value
            If t.IsEnum Then Return [Enum].Parse(t, value.ToString())
            Try
                Return Convert.ChangeType(value, t, Globalization.CultureInfo.CurrentCulture)
            Catch ex As Exception
                Return value
            End Try
        End Function

        ''' A cell's value by the item's index in the data source.
        Public Function GetListSourceRowCellValue(listSourceRowIndex As Integer, column As GridColumn) As Object
            If _list Is Nothing OrElse listSourceRowIndex < 0 OrElse listSourceRowIndex >= _list.Count OrElse column Is Nothing Then Return Nothing
            Dim row = _list(listSourceRowIndex)
            If column.IsUnbound Then
                If Not String.IsNullOrEmpty(column.UnboundExpression) Then
                    Return Evaluate(CriteriaOperator.Parse(column.UnboundExpression), listSourceRowIndex)
                End If
                Dim e As New CustomColumnDataEventArgs(column, listSourceRowIndex, row, Nothing, True)
                RaiseEvent CustomUnboundColumnData(Me, e)
                Return e.Value
            End If
            Return GetFieldValue(row, column.FieldName)
        End Function

        Public Function GetListSourceRowCellValue(listSourceRowIndex As Integer, fieldName As String) As Object
            Dim col = Columns.ColumnByFieldName(fieldName)
            If col IsNot Nothing Then Return GetListSourceRowCellValue(listSourceRowIndex, col)
            If _list Is Nothing OrElse listSourceRowIndex < 0 OrElse listSourceRowIndex >= _list.Count Then Return Nothing
            Return GetFieldValue(_list(listSourceRowIndex), fieldName)
        End Function

#End Region

#Region "Filter"

        Public Property ActiveFilterCriteria As CriteriaOperator
            Get
                Return _filter
            End Get
            Set(value As CriteriaOperator)
                Dim e As New SubstituteFilterEventArgs(value)
                RaiseEvent SubstituteFilter(Me, e)
                _filter = e.Filter
                RefreshData()
                RaiseEvent ColumnFilterChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ActiveFilterString As String
            Get
                Return If(_filter Is Nothing, "", CriteriaOperator.ToString(_filter))
            End Get
            Set(value As String)
                ActiveFilterCriteria = If(String.IsNullOrEmpty(value), Nothing, CriteriaOperator.Parse(value))
            End Set
        End Property

        Public Property ActiveFilterEnabled As Boolean
            Get
                Return _filterEnabled
            End Get
            Set(value As Boolean)
                _filterEnabled = value
                RefreshData()
            End Set
        End Property

        Private _findFilterText As String = ""

        ''' The text typed in the find box: only rows that show it in a visible column stay.
        Public Property FindFilterText As String
            Get
                Return _findFilterText
            End Get
            Set(value As String)
                _findFilterText = If(value, "")
                RefreshData()
            End Set
        End Property

        Private Function FitsFindText(listSourceRowIndex As Integer) As Boolean
            ' The whole typed text is matched as one substring of a cell's display text, ignoring
            ' case. XtraGrid's find panel instead parses the text with its search syntax, for
            ' example splitting it into separate words.
            If _findFilterText = "" Then Return True
            For Each c In VisibleColumns
                Dim text = GetDisplayText(c, listSourceRowIndex, GetListSourceRowCellValue(listSourceRowIndex, c))
                If text IsNot Nothing AndAlso text.IndexOf(_findFilterText, StringComparison.CurrentCultureIgnoreCase) >= 0 Then Return True
            Next
            Return False
        End Function

        Public Sub ClearColumnsFilter()
            ActiveFilterCriteria = Nothing
        End Sub

        ''' The view's filter and the columns' own filters, joined by And.
        Private Function CombinedFilter() As CriteriaOperator
            If Not _filterEnabled Then Return Nothing
            Dim parts = {_filter}.Concat(Columns.Select(Function(c) c.FilterInfo.FilterCriteria)).Where(Function(c) c IsNot Nothing).ToList()
            If parts.Count = 0 Then Return Nothing
            If parts.Count = 1 Then Return parts(0)
            Return CriteriaOperator.And(parts)
        End Function

        Public Sub RefreshEditor(updateEditorValue As Boolean)
            ' The updateEditorValue flag is ignored, and the focused row is redrawn instead.
            ' XtraGrid refreshes the active cell editor and uses the flag to decide whether that
            ' editor's value is reloaded.
            RefreshRow(FocusedRowHandle)
        End Sub

        ''' Whether a data source item meets the criteria, its fields read as the columns read them.
        Private Function Fits(criteria As CriteriaOperator, listSourceRowIndex As Integer) As Boolean
            Return CriteriaEvaluation.IsTrue(Evaluate(criteria, listSourceRowIndex))
        End Function

        Private Function Evaluate(criteria As CriteriaOperator, listSourceRowIndex As Integer) As Object
            Return CriteriaEvaluation.Evaluate(criteria, Function(name) GetListSourceRowCellValue(listSourceRowIndex, name))
        End Function

#End Region

#Region "Sort"

        Friend Sub OnColumnSortChanged(column As GridColumn)
            SortInfo.Sync(column)
            OnSortChanged()
        End Sub

        Friend Sub OnSortChanged()
            RefreshData()
        End Sub

        Public Sub ClearSorting()
            SortInfo.Clear()
        End Sub

        Private Sub SortRows(rows As List(Of Integer))
            Dim keys = SortInfo.Keys()
            If keys.Count = 0 OrElse rows.Count < 2 Then Return
            Dim values = keys.Select(Function(c) rows.ToDictionary(Function(i) i, Function(i) GetListSourceRowCellValue(i, c))).ToList()
            Dim position = rows.Select(Function(r, p) New KeyValuePair(Of Integer, Integer)(r, p)).ToDictionary(Function(kv) kv.Key, Function(kv) kv.Value)
            rows.Sort(Function(a, b)
                          For k = 0 To keys.Count - 1
                              Dim c = CompareValues(values(k)(a), values(k)(b))
                              If c <> 0 Then Return If(keys(k).SortOrder = ColumnSortOrder.Descending, -c, c)
                          Next
                          Return position(a).CompareTo(position(b))
                      End Function)
        End Sub

        Friend Shared Function CompareValues(a As Object, b As Object) As Integer
            Dim aNull = a Is Nothing OrElse TypeOf a Is DBNull
            Dim bNull = b Is Nothing OrElse TypeOf b Is DBNull
            If aNull OrElse bNull Then Return If(aNull, 0, 1) - If(bNull, 0, 1)
            Try
                If a.GetType() IsNot b.GetType() AndAlso IsNumber(a) AndAlso IsNumber(b) Then Return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b))
                Dim ca = TryCast(a, IComparable)
                If ca IsNot Nothing Then Return ca.CompareTo(b)
            Catch ex As ArgumentException
            End Try
            Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCulture)
        End Function

        Private Shared Function IsNumber(v As Object) As Boolean
            If v Is Nothing Then Return False
            Select Case Type.GetTypeCode(v.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return True
            End Select
            Return False
        End Function

#End Region

#Region "Rows"

        Public ReadOnly Property RowCount As Integer
            Get
                EnsureData()
                Return _rows.Count
            End Get
        End Property

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return RowCount
            End Get
        End Property

        Public Function IsValidRowHandle(rowHandle As Integer) As Boolean
            EnsureData()
            Return rowHandle >= 0 AndAlso rowHandle < _rows.Count
        End Function

        Public Function IsDataRow(rowHandle As Integer) As Boolean
            Return IsValidRowHandle(rowHandle)
        End Function

        Public Function IsNewItemRow(rowHandle As Integer) As Boolean
            Return rowHandle = GridControl.NewItemRowHandle
        End Function

        Public Function IsGroupRow(rowHandle As Integer) As Boolean
            ' This stub never groups rows, whatever a column's GroupIndex is, so this is always
            ' False. In XtraGrid, group rows have negative handles, and IsGroupRow returns True
            ' for them.
            Return False
        End Function

        Public ReadOnly Property IsFirstRow As Boolean
            Get
                Return FocusedRowHandle = 0
            End Get
        End Property

        Public ReadOnly Property IsLastRow As Boolean
            Get
                Return FocusedRowHandle >= 0 AndAlso FocusedRowHandle = RowCount - 1
            End Get
        End Property

        Public Function GetRow(rowHandle As Integer) As Object
            If Not IsValidRowHandle(rowHandle) Then Return Nothing
            Return _list(_rows(rowHandle))
        End Function

        Public Function GetFocusedRow() As Object
            Return GetRow(FocusedRowHandle)
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Return TryCast(GetRow(rowHandle), DataRowView)?.Row
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        Public Function GetDataSourceRowIndex(rowHandle As Integer) As Integer
            If Not IsValidRowHandle(rowHandle) Then Return -1
            Return _rows(rowHandle)
        End Function

        Public Function GetRowHandle(listSourceRowIndex As Integer) As Integer
            EnsureData()
            Dim h = _rows.IndexOf(listSourceRowIndex)
            Return If(h < 0, InvalidRowHandle, h)
        End Function

        Public Function GetVisibleRowHandle(visibleIndex As Integer) As Integer
            Return If(IsValidRowHandle(visibleIndex), visibleIndex, InvalidRowHandle)
        End Function

        Public Function GetVisibleIndex(rowHandle As Integer) As Integer
            Return If(IsValidRowHandle(rowHandle), rowHandle, -1)
        End Function

        Public Function GetNextVisibleRow(rowVisibleIndex As Integer) As Integer
            Return If(IsValidRowHandle(rowVisibleIndex + 1), rowVisibleIndex + 1, InvalidRowHandle)
        End Function

        Public Function GetPrevVisibleRow(rowVisibleIndex As Integer) As Integer
            Return If(IsValidRowHandle(rowVisibleIndex - 1), rowVisibleIndex - 1, InvalidRowHandle)
        End Function

        ''' The handle of the row that shows a data source item.
        Public Function FindRow(row As Object) As Integer
            EnsureData()
            Dim si = IndexInList(row)
            If si < 0 Then Return InvalidRowHandle
            Return GetRowHandle(si)
        End Function

        Public Function LocateByValue(fieldName As String, value As Object) As Integer
            For h = 0 To RowCount - 1
                If Object.Equals(GetRowCellValue(h, fieldName), value) Then Return h
            Next
            Return InvalidRowHandle
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            If Not IsValidRowHandle(rowHandle) Then Return Nothing
            Return GetListSourceRowCellValue(_rows(rowHandle), column)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            If Not IsValidRowHandle(rowHandle) Then Return Nothing
            Return GetListSourceRowCellValue(_rows(rowHandle), fieldName)
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        ''' The text a cell shows: the value in the column's display format, as CustomColumnDisplayText leaves it.
        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            If Not IsValidRowHandle(rowHandle) OrElse column Is Nothing Then Return ""
            Dim value = GetRowCellValue(rowHandle, column)
            Return GetDisplayText(column, _rows(rowHandle), value)
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, fieldName As String) As String
            Return GetRowCellDisplayText(rowHandle, Columns.ColumnByFieldName(fieldName))
        End Function

        Friend Function GetDisplayText(column As GridColumn, listSourceRowIndex As Integer, value As Object) As String
            Dim text As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then
                text = ""
            ElseIf column.DisplayFormat.FormatType <> FormatType.None AndAlso Not String.IsNullOrEmpty(column.DisplayFormat.FormatString) Then
                Try
                    text = column.DisplayFormat.GetDisplayText(value)
                Catch ex As FormatException
                    text = value.ToString()
                End Try
            ElseIf column.ColumnEdit IsNot Nothing AndAlso column.ColumnEdit.DisplayFormat.FormatType <> FormatType.None Then
                text = column.ColumnEdit.DisplayFormat.GetDisplayText(value)
            Else
                text = Convert.ToString(value)
            End If
            Dim e As New CustomColumnDisplayTextEventArgs(column, listSourceRowIndex, value, text)
            RaiseEvent CustomColumnDisplayText(Me, e)
            Return e.DisplayText
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            If column Is Nothing OrElse Not IsValidRowHandle(rowHandle) Then Return
            Dim si = _rows(rowHandle)
            Dim row = _list(si)
            If column.IsUnbound Then
                RaiseEvent CustomUnboundColumnData(Me, New CustomColumnDataEventArgs(column, si, row, value, False))
            Else
                SetFieldValue(row, column.FieldName, value)
            End If
            _summariesDirty = True
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, value))
            RefreshRow(rowHandle)
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim col = Columns.ColumnByFieldName(fieldName)
            If col IsNot Nothing Then
                SetRowCellValue(rowHandle, col, value)
            ElseIf IsValidRowHandle(rowHandle) Then
                SetFieldValue(GetRow(rowHandle), fieldName, value)
                _summariesDirty = True
                RefreshRow(rowHandle)
            End If
        End Sub

        Public Sub SetFocusedRowCellValue(column As GridColumn, value As Object)
            SetRowCellValue(FocusedRowHandle, column, value)
        End Sub

        Public Sub SetFocusedRowCellValue(fieldName As String, value As Object)
            SetRowCellValue(FocusedRowHandle, fieldName, value)
        End Sub

        ''' Raised by the display when the user has typed a new value: CellValueChanging, then the value is set.
        Friend Sub SetRowCellValueByUser(rowHandle As Integer, column As GridColumn, value As Object)
            RaiseEvent CellValueChanging(Me, New CellValueChangedEventArgs(rowHandle, column, value))
            SetRowCellValue(rowHandle, column, value)
        End Sub

        Friend Sub RaiseRowUpdated(rowHandle As Integer)
            RaiseEvent RowUpdated(Me, New RowObjectEventArgs(rowHandle, GetRow(rowHandle)))
        End Sub

        ''' Removes a row's item from the data source.
        Public Sub DeleteRow(rowHandle As Integer)
            If Not IsValidRowHandle(rowHandle) Then Return
            Dim row = GetRow(rowHandle)
            Dim si = _rows(rowHandle)
            If TypeOf row Is DataRowView Then
                CType(row, DataRowView).Delete()
            ElseIf Not _list.IsReadOnly AndAlso Not _list.IsFixedSize Then
                _list.RemoveAt(si)
            Else
                Return
            End If
            RefreshData()
            RaiseEvent RowDeleted(Me, New RowDeletedEventArgs(rowHandle, row))
        End Sub

        Public Sub DeleteSelectedRows()
            For Each r In GetSelectedRows().Select(Function(h) GetRow(h)).ToList()
                DeleteRow(FindRow(r))
            Next
        End Sub

        Public Sub RefreshRow(rowHandle As Integer)
            _summariesDirty = True
            UpdateDisplayRow(rowHandle)
        End Sub

        Public Function UpdateCurrentRow() As Boolean
            ' This stub always reports success and never validates the row. XtraGrid's
            ' UpdateCurrentRow returns False when the row fails validation and is not saved.
            RefreshRow(FocusedRowHandle)
            Return True
        End Function

        Public Sub MakeRowVisible(rowHandle As Integer)
            MakeRowVisibleCore(rowHandle)
        End Sub

        Public Sub MakeRowVisible(rowHandle As Integer, invalidate As Boolean)
            ' The invalidate argument is ignored in this stub. XtraGrid uses it to decide whether
            ' the view is redrawn after the row is scrolled into sight.
            MakeRowVisibleCore(rowHandle)
        End Sub


#End Region

#Region "Focus and selection"

        Public Property FocusedRowHandle As Integer
            Get
                EnsureData()
                Return _focusedRowHandle
            End Get
            Set(value As Integer)
                EnsureData()
                If Not IsValidRowHandle(value) AndAlso value <> InvalidRowHandle Then
                    If _rows.Count = 0 Then value = InvalidRowHandle Else value = Math.Max(0, Math.Min(value, _rows.Count - 1))
                End If
                SetFocusedRowCore(value)
                ShowFocusedRow()
            End Set
        End Property

        Private Sub SetFocusedRowCore(handle As Integer)
            Dim row = If(handle >= 0 AndAlso handle < _rows.Count, _list(_rows(handle)), Nothing)
            Dim changed = handle <> _focusedRowHandle OrElse row IsNot _focusedRow
            _focusedRowHandle = handle
            _focusedRow = row
            If changed Then RaiseEvent FocusedRowObjectChanged(Me, New FocusedRowObjectChangedEventArgs(handle, row))
        End Sub


        Public Property FocusedColumn As GridColumn
            Get
                Return If(_focusedColumn, VisibleColumns.FirstOrDefault())
            End Get
            Set(value As GridColumn)
                _focusedColumn = value
                ShowFocusedRow()
            End Set
        End Property

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        ''' The handles of the selected rows; without multiple selection, the focused row.
        Public Function GetSelectedRows() As Integer()
            EnsureData()
            If Not OptionsSelection.MultiSelect Then
                Return If(IsValidRowHandle(_focusedRowHandle), {_focusedRowHandle}, New Integer() {})
            End If
            Return _selected.Select(Function(si) _rows.IndexOf(si)).Where(Function(h) h >= 0).OrderBy(Function(h) h).ToArray()
        End Function

        Public Function IsRowSelected(rowHandle As Integer) As Boolean
            Return GetSelectedRows().Contains(rowHandle)
        End Function

        Public Sub SelectRow(rowHandle As Integer)
            If Not IsValidRowHandle(rowHandle) Then Return
            Dim si = _rows(rowHandle)
            If _selected.Contains(si) Then Return
            _selected.Add(si)
            OnSelectionChanged(CollectionChangeAction.Add, rowHandle)
        End Sub

        Public Sub UnselectRow(rowHandle As Integer)
            If Not IsValidRowHandle(rowHandle) Then Return
            If _selected.Remove(_rows(rowHandle)) Then OnSelectionChanged(CollectionChangeAction.Remove, rowHandle)
        End Sub

        Public Sub SelectAll()
            EnsureData()
            _selected.Clear()
            _selected.AddRange(_rows)
            OnSelectionChanged(CollectionChangeAction.Refresh, InvalidRowHandle)
        End Sub

        Public Sub ClearSelection()
            _selected.Clear()
            OnSelectionChanged(CollectionChangeAction.Refresh, InvalidRowHandle)
        End Sub

        Public Sub BeginSelection()
            _selectionLock += 1
        End Sub

        Public Sub EndSelection()
            If _selectionLock > 0 Then _selectionLock -= 1
            If _selectionLock = 0 Then OnSelectionChanged(CollectionChangeAction.Refresh, InvalidRowHandle)
        End Sub

        ''' Takes the selection the user made in the display.
        Friend Sub SetSelectionFromDisplay(rowHandles As IEnumerable(Of Integer))
            _selected.Clear()
            _selected.AddRange(rowHandles.Where(Function(h) IsValidRowHandle(h)).Select(Function(h) _rows(h)))
            RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(CollectionChangeAction.Refresh, InvalidRowHandle))
        End Sub

        Private Sub OnSelectionChanged(action As CollectionChangeAction, rowHandle As Integer)
            If _selectionLock > 0 Then Return
            ShowSelection()
            RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(action, rowHandle))
        End Sub


#End Region

#Region "Columns"

        ''' The shown columns, by their VisibleIndex.
        Public ReadOnly Property VisibleColumns As GridColumnReadOnlyCollection
            Get
                Return New GridColumnReadOnlyCollection(OrderedVisibleColumns())
            End Get
        End Property

        Private Function OrderedVisibleColumns() As List(Of GridColumn)
            Return Columns.Where(Function(c) c.Visible).
                Select(Function(c, i) New With {.Column = c, .Key = If(c.VisibleIndex < 0, Integer.MaxValue, c.VisibleIndex), .Pos = i}).
                OrderBy(Function(x) x.Key).ThenBy(Function(x) x.Pos).Select(Function(x) x.Column).ToList()
        End Function

        ''' Puts a column at a place among the shown columns (a negative place hides it) and numbers the others again.
        Friend Sub MoveColumn(column As GridColumn, index As Integer)
            Dim shown = OrderedVisibleColumns()
            shown.Remove(column)
            If index >= 0 Then shown.Insert(Math.Min(index, shown.Count), column)
            column.SetVisibleIndexCore(-1)
            For i = 0 To shown.Count - 1
                shown(i).SetVisibleIndexCore(i)
            Next
        End Sub

        Friend Sub OnColumnChanged(column As GridColumn, structural As Boolean)
            If structural Then _getters.Clear()
            If structural AndAlso column IsNot Nothing AndAlso column.IsUnbound Then _dataDirty = True
            RequestDisplayUpdate()
        End Sub

        Public Sub BestFitColumns()
            For Each c In VisibleColumns
                c.BestFit()
            Next
        End Sub

#End Region

#Region "Summaries"

        ''' The summaries the view computes: each column's totals, then the group summaries.
        Friend Overridable Function SummaryItems() As IEnumerable(Of GridSummaryItem)
            Return Columns.SelectMany(Function(c) c.Summary.Cast(Of GridSummaryItem)())
        End Function

        Public Sub UpdateSummary()
            _summariesDirty = True
            EnsureSummaries()
            UpdateFooter()
        End Sub

        Public Sub UpdateTotalSummary()
            UpdateSummary()
        End Sub

        Friend Sub EnsureSummaries()
            EnsureData()
            If Not _summariesDirty Then Return
            _summariesDirty = False
            For Each item In SummaryItems().ToList()
                item.SetValue(ComputeSummary(item))
            Next
        End Sub

        Private Function ComputeSummary(item As GridSummaryItem) As Object
            Dim field = item.FieldName
            Select Case item.SummaryType
                Case SummaryItemType.None
                    Return Nothing
                Case SummaryItemType.Count
                    Return _rows.Count
                Case SummaryItemType.Custom
                    Dim e As New CustomSummaryEventArgs() With {.Item = item, .IsTotalSummary = True, .SummaryProcess = CustomSummaryProcess.Start}
                    RaiseEvent CustomSummaryCalculate(Me, e)
                    For h = 0 To _rows.Count - 1
                        e.SummaryProcess = CustomSummaryProcess.Calculate
                        e.RowHandle = h
                        e.FieldValue = GetListSourceRowCellValue(_rows(h), field)
                        RaiseEvent CustomSummaryCalculate(Me, e)
                    Next
                    e.SummaryProcess = CustomSummaryProcess.Finalize
                    RaiseEvent CustomSummaryCalculate(Me, e)
                    Return e.TotalValue
            End Select
            Dim values = _rows.Select(Function(si) GetListSourceRowCellValue(si, field)).
                Where(Function(v) v IsNot Nothing AndAlso Not TypeOf v Is DBNull).ToList()
            Select Case item.SummaryType
                Case SummaryItemType.Sum
                    Return values.Aggregate(0D, Function(acc, v) acc + Convert.ToDecimal(v))
                Case SummaryItemType.Average
                    If values.Count = 0 Then Return Nothing
                    Return values.Aggregate(0D, Function(acc, v) acc + Convert.ToDecimal(v)) / values.Count
                Case SummaryItemType.Min
                    If values.Count = 0 Then Return Nothing
                    Return values.Aggregate(Function(a, b) If(CompareValues(b, a) < 0, b, a))
                Case SummaryItemType.Max
                    If values.Count = 0 Then Return Nothing
                    Return values.Aggregate(Function(a, b) If(CompareValues(b, a) > 0, b, a))
            End Select
            Return Nothing
        End Function


#End Region



#Region "Layout"

        ''' <summary>
        ''' The layout is written in this stub's own element scheme, and the OptionsLayout flags
        ''' (StoreAppearance, StoreDataSettings and the rest) are not read. XtraGrid writes its
        ''' layouts with its own serializer and honours those options, so its saved layout files and
        ''' these are not interchangeable.
        ''' </summary>
        Protected Friend Overrides Sub WriteLayout(root As XElement)
            Dim cols As New XElement("Columns")
            For Each c In Columns
                Dim el As New XElement("Column",
                    New XAttribute("Name", If(c.Name, "")),
                    New XAttribute("FieldName", If(c.FieldName, "")),
                    New XAttribute("Caption", If(c.Caption, "")),
                    New XAttribute("Visible", c.Visible),
                    New XAttribute("VisibleIndex", c.VisibleIndex),
                    New XAttribute("Width", c.Width),
                    New XAttribute("SortOrder", c.SortOrder.ToString()),
                    New XAttribute("SortIndex", c.SortIndex),
                    New XAttribute("GroupIndex", c.GroupIndex),
                    New XAttribute("Fixed", c.Fixed.ToString()),
                    New XAttribute("UnboundType", c.UnboundType.ToString()),
                    New XAttribute("UnboundExpression", If(c.UnboundExpression, "")),
                    New XAttribute("FormatType", c.DisplayFormat.FormatType.ToString()),
                    New XAttribute("FormatString", If(c.DisplayFormat.FormatString, "")))
                For Each s In c.Summary
                    el.Add(New XElement("Summary", New XAttribute("SummaryType", s.SummaryType.ToString()),
                                        New XAttribute("FieldName", If(s.FieldName, "")), New XAttribute("DisplayFormat", If(s.DisplayFormat, ""))))
                Next
                WriteColumnLayout(c, el)
                cols.Add(el)
            Next
            root.Add(cols)
            root.Add(New XElement("ActiveFilter", ActiveFilterString))
        End Sub

        Protected Friend Overridable Sub WriteColumnLayout(column As GridColumn, element As XElement)
        End Sub

        Protected Friend Overridable Sub ReadColumnLayout(column As GridColumn, element As XElement)
        End Sub

        ''' Gives the columns the state the layout kept; a column the layout names and the view lacks is made.
        Protected Friend Overrides Sub ReadLayout(root As XElement)
            ' OptionsLayout.Columns.AddNewColumns and RemoveOldColumns are not consulted here. A
            ' column the layout lacks is always kept as it is, and a column only the layout names
            ' is always created. XtraGrid decides both cases by those two options.
            Dim cols = root.Element("Columns")
            If cols Is Nothing Then Return
            Dim sorted As New List(Of Tuple(Of Integer, GridColumn, ColumnSortOrder))
            Dim placed As New List(Of Tuple(Of Integer, GridColumn))
            For Each el In cols.Elements("Column")
                Dim name = CStr(el.Attribute("Name"))
                Dim field = CStr(el.Attribute("FieldName"))
                Dim col = If(String.IsNullOrEmpty(name), Nothing, Columns.ColumnByName(name))
                If col Is Nothing Then col = Columns.ColumnByFieldName(field)
                If col Is Nothing Then
                    col = CreateColumn()
                    col.FieldName = field
                    col.Name = name
                    Columns.Add(col)
                End If
                col.Caption = CStr(el.Attribute("Caption"))
                col.UnboundType = CType([Enum].Parse(GetType(UnboundColumnType), CStr(el.Attribute("UnboundType"))), UnboundColumnType)
                col.UnboundExpression = CStr(el.Attribute("UnboundExpression"))
                col.DisplayFormat.FormatType = CType([Enum].Parse(GetType(FormatType), CStr(el.Attribute("FormatType"))), FormatType)
                col.DisplayFormat.FormatString = CStr(el.Attribute("FormatString"))
                col.Fixed = CType([Enum].Parse(GetType(FixedStyle), CStr(el.Attribute("Fixed"))), FixedStyle)
                col.Width = CInt(el.Attribute("Width"))
                col.GroupIndex = CInt(el.Attribute("GroupIndex"))
                col.Summary.Clear()
                For Each s In el.Elements("Summary")
                    col.Summary.Add(New GridColumnSummaryItem(CType([Enum].Parse(GetType(SummaryItemType), CStr(s.Attribute("SummaryType"))), SummaryItemType),
                                                              CStr(s.Attribute("FieldName")), CStr(s.Attribute("DisplayFormat"))))
                Next
                If CBool(el.Attribute("Visible")) Then placed.Add(Tuple.Create(CInt(el.Attribute("VisibleIndex")), col)) Else col.Visible = False
                Dim order = CType([Enum].Parse(GetType(ColumnSortOrder), CStr(el.Attribute("SortOrder"))), ColumnSortOrder)
                If order <> ColumnSortOrder.None Then sorted.Add(Tuple.Create(CInt(el.Attribute("SortIndex")), col, order))
                ReadColumnLayout(col, el)
            Next
            For Each p In placed.OrderBy(Function(t) t.Item1)
                p.Item2.VisibleIndex = p.Item1
            Next
            SortInfo.ClearAndAddRange(sorted.OrderBy(Function(t) t.Item1).Select(Function(t) New GridColumnSortInfo(t.Item2, t.Item3)))
            Dim filter = CStr(root.Element("ActiveFilter"))
            ActiveFilterString = If(filter, "")
        End Sub

#End Region

    End Class

End Namespace
