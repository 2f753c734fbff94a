' Stand-in for the XtraGrid columns: a column names a field of the rows, with its caption, place, format and editor.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns

    Public Enum FixedStyle
        None
        Left
        Right
    End Enum

    Public Enum FilterPopupMode
        [Default]
        List
        CheckedList
        DateSmart
        DateAlt
        [Date]
    End Enum

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property AllowGroup As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowIncrementalSearch As Boolean = True
        Public Property AllowMerge As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowMove As Boolean = True
        Public Property AllowShowHide As Boolean = True
        Public Property AllowSize As Boolean = True
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
        Public Property FixedWidth As Boolean
        Public Property Printable As DefaultBoolean = DefaultBoolean.Default
        Public Property [ReadOnly] As Boolean
        Public Property ShowCaption As Boolean = True
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property ShowInExpressionEditor As Boolean = True
        Public Property TabStop As Boolean = True
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowAutoFilter As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowFilterModeChanging As DefaultBoolean = DefaultBoolean.Default
        Public Property FilterBySortField As DefaultBoolean = DefaultBoolean.Default
        Public Property FilterPopupMode As FilterPopupMode = FilterPopupMode.Default
        Public Property ImmediateUpdatePopupDateFilterOnCheck As DefaultBoolean = DefaultBoolean.Default
    End Class

    ''' The column header's image.
    Public Class GridColumnImageOptions
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property Image As Image
        Public Property ImageIndex As Integer = -1
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
        Public Property SvgImageSize As Size
    End Class

    ''' A column's own filter; the view keeps only the rows that meet it and its ActiveFilterCriteria.
    Public Class ColumnFilterInfo
        Public Sub New()
        End Sub
        Public Sub New(filterString As String)
            Me.FilterCriteria = If(String.IsNullOrEmpty(filterString), Nothing, DevExpress.Data.Filtering.CriteriaOperator.Parse(filterString))
        End Sub
        Public Sub New(filterCriteria As DevExpress.Data.Filtering.CriteriaOperator)
            Me.FilterCriteria = filterCriteria
        End Sub
        Public ReadOnly Property FilterCriteria As DevExpress.Data.Filtering.CriteriaOperator
        Public ReadOnly Property FilterString As String
            Get
                Return If(FilterCriteria Is Nothing, "", DevExpress.Data.Filtering.CriteriaOperator.ToString(FilterCriteria))
            End Get
        End Property
    End Class

    Public Class GridColumn
        Inherits Component

        Private _fieldName As String = ""
        Private _caption As String = ""
        Private _visibleIndex As Integer = -1
        Private _visible As Boolean
        Private _sortOrder As ColumnSortOrder = ColumnSortOrder.None
        Private _groupIndex As Integer = -1
        Private _width As Integer = 75
        Private _unboundType As UnboundColumnType = UnboundColumnType.Bound
        Private _columnEdit As RepositoryItem
        Private _summaryItem As GridColumnSummaryItem

        Public Sub New()
            Summary = New GridColumnSummaryItemCollection(Me)
        End Sub

        ''' The collection (and so the view) the column belongs to.
        Public Property Collection As GridColumnCollection

        Public ReadOnly Property View As ColumnView
            Get
                Return Collection?.View
            End Get
        End Property

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property AccessibleDescription As String
        Public Property ToolTip As String
        Public Property CustomizationCaption As String = ""

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "")
                Changed(True)
            End Set
        End Property

        Public Property FieldNameSortGroup As String = ""

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Changed(False)
            End Set
        End Property

        ''' The caption shown: the Caption, or the field name split at its capitals when none is set.
        Public Function GetCaption() As String
            If Not String.IsNullOrEmpty(_caption) Then Return _caption
            Dim name = If(_fieldName, "")
            Dim sb As New System.Text.StringBuilder()
            For i = 0 To name.Length - 1
                Dim c = name(i)
                If i > 0 AndAlso Char.IsUpper(c) AndAlso Not Char.IsUpper(name(i - 1)) Then sb.Append(" "c)
                sb.Append(If(c = "."c, " "c, c))
            Next
            Return sb.ToString()
        End Function

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If value = _visible Then Return
                _visible = value
                If View Is Nothing Then
                    If Not value Then _visibleIndex = -1
                Else
                    View.MoveColumn(Me, If(value, Integer.MaxValue, -1))
                End If
                Changed(False)
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                If View Is Nothing Then
                    _visibleIndex = value
                    _visible = value >= 0
                Else
                    View.MoveColumn(Me, value)
                End If
                Changed(False)
            End Set
        End Property

        ''' Sets place and visibility without reordering the others (the view does the reordering).
        Friend Sub SetVisibleIndexCore(value As Integer)
            _visibleIndex = value
            _visible = value >= 0
        End Sub

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = Math.Max(value, MinWidth)
                If MaxWidth > 0 Then _width = Math.Min(_width, MaxWidth)
                Changed(False)
            End Set
        End Property

        Public Property MinWidth As Integer = 20
        Public Property MaxWidth As Integer
        Public Property Fixed As FixedStyle = FixedStyle.None
        Public Property ImageAlignment As StringAlignment = StringAlignment.Near
        Public ReadOnly Property ImageOptions As New GridColumnImageOptions()
        Public ReadOnly Property AppearanceCell As New AppearanceObjectEx()
        Public ReadOnly Property AppearanceHeader As New AppearanceObjectEx()
        Public ReadOnly Property DisplayFormat As New FormatInfo()
        Public ReadOnly Property OptionsColumn As New OptionsColumn()
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter()
        Private _filterInfo As New ColumnFilterInfo()

        Public Property FilterInfo As ColumnFilterInfo
            Get
                Return _filterInfo
            End Get
            Set(value As ColumnFilterInfo)
                _filterInfo = If(value, New ColumnFilterInfo())
                View?.RefreshData()
            End Set
        End Property
        Public Property SortMode As ColumnSortMode = ColumnSortMode.Default
        Public Property UnboundExpression As String = ""

        Public Property UnboundType As UnboundColumnType
            Get
                Return _unboundType
            End Get
            Set(value As UnboundColumnType)
                _unboundType = value
                Changed(True)
            End Set
        End Property

        ''' Unbound columns take their values from CustomUnboundColumnData or their UnboundExpression.
        Public ReadOnly Property IsUnbound As Boolean
            Get
                Return _unboundType <> UnboundColumnType.Bound
            End Get
        End Property

        ''' The type of the column's values, for editors and the layout.
        Public ReadOnly Property ColumnType As Type
            Get
                Select Case _unboundType
                    Case UnboundColumnType.Integer : Return GetType(Integer)
                    Case UnboundColumnType.Decimal : Return GetType(Decimal)
                    Case UnboundColumnType.DateTime : Return GetType(Date)
                    Case UnboundColumnType.String : Return GetType(String)
                    Case UnboundColumnType.Boolean : Return GetType(Boolean)
                    Case UnboundColumnType.Object : Return GetType(Object)
                End Select
                Dim t = View?.GetFieldType(_fieldName)
                Return If(t, GetType(Object))
            End Get
        End Property

        Public Property ColumnEdit As RepositoryItem
            Get
                Return _columnEdit
            End Get
            Set(value As RepositoryItem)
                _columnEdit = value
                Changed(True)
            End Set
        End Property

        ''' The editor the cells use: the column's own.
        Public ReadOnly Property RealColumnEdit As RepositoryItem
            Get
                ' When no ColumnEdit is set, this stub returns Nothing. In XtraGrid,
                ' RealColumnEdit instead falls back to a default editor chosen for the column's
                ' value type.
                Return _columnEdit
            End Get
        End Property

        Public Property SortOrder As ColumnSortOrder
            Get
                Return _sortOrder
            End Get
            Set(value As ColumnSortOrder)
                If value = _sortOrder Then Return
                _sortOrder = value
                View?.OnColumnSortChanged(Me)
            End Set
        End Property

        Friend Sub SetSortOrderCore(value As ColumnSortOrder)
            _sortOrder = value
        End Sub

        Public Property SortIndex As Integer
            Get
                If View Is Nothing Then Return -1
                Return View.SortInfo.IndexOfColumn(Me)
            End Get
            Set(value As Integer)
                If View Is Nothing Then Return
                View.SortInfo.MoveColumn(Me, value)
            End Set
        End Property

        Public Property GroupIndex As Integer
            Get
                Return _groupIndex
            End Get
            Set(value As Integer)
                If value = _groupIndex Then Return
                _groupIndex = value
                If value >= 0 AndAlso _sortOrder = ColumnSortOrder.None Then _sortOrder = ColumnSortOrder.Ascending
                View?.OnColumnSortChanged(Me)
            End Set
        End Property

        ''' The total summaries of the column.
        Public ReadOnly Property Summary As GridColumnSummaryItemCollection

        ''' The column's first total summary (an empty one is made when there is none).
        Public ReadOnly Property SummaryItem As GridColumnSummaryItem
            Get
                If Summary.Count > 0 Then Return Summary(0)
                If _summaryItem Is Nothing Then
                    _summaryItem = New GridColumnSummaryItem(SummaryItemType.None, _fieldName, "")
                    _summaryItem.Owner = Me
                End If
                Return _summaryItem
            End Get
        End Property

        Public ReadOnly Property AbsoluteIndex As Integer
            Get
                If Collection Is Nothing Then Return -1
                Return Collection.IndexOf(Me)
            End Get
        End Property

        ''' Fits the width to the widest of the caption and the shown texts.
        Public Sub BestFit()
            If View Is Nothing Then Return
            Using f As New Font(SystemFonts.DefaultFont, FontStyle.Regular)
                Dim widest = System.Windows.Forms.TextRenderer.MeasureText(GetCaption(), f).Width
                For h = 0 To Math.Min(View.RowCount, 500) - 1
                    Dim text = View.GetRowCellDisplayText(h, Me)
                    widest = Math.Max(widest, System.Windows.Forms.TextRenderer.MeasureText(text, f).Width)
                Next
                Width = widest + 16
            End Using
        End Sub

        Private Sub Changed(structural As Boolean)
            View?.OnColumnChanged(Me, structural)
        End Sub

        Public Overrides Function ToString() As String
            Return GetCaption()
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)

        Public Sub New(view As ColumnView)
            Me.View = view
        End Sub

        Public ReadOnly Property View As ColumnView

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            For Each c In Me
                If String.Equals(c.FieldName, fieldName, StringComparison.Ordinal) Then Return c
            Next
            For Each c In Me
                If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Public Function ColumnByName(name As String) As GridColumn
            For Each c In Me
                If String.Equals(c.Name, name, StringComparison.Ordinal) Then Return c
            Next
            Return Nothing
        End Function

        ''' Adds a visible column for a field, of the view's own column class.
        Public Function AddField(fieldName As String) As GridColumn
            Dim col = View.CreateColumn()
            col.FieldName = fieldName
            col.Name = "col" & fieldName.Replace(".", "")
            Add(col)
            ' This stub shows every column that AddField creates. In XtraGrid, AddField leaves the
            ' new column hidden, and only AddVisible makes it visible.
            col.Visible = True
            Return col
        End Function

        Public Function AddVisible(fieldName As String) As GridColumn
            Return AddField(fieldName)
        End Function

        Public Function AddVisible(fieldName As String, caption As String) As GridColumn
            Dim col = AddField(fieldName)
            col.Caption = caption
            Return col
        End Function

        Public Sub AddRange(columns As IEnumerable(Of GridColumn))
            For Each c In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.Collection = Me
            MyBase.InsertItem(index, item)
            If View Is Nothing Then Return
            ' A column made visible or sorted before it joined the view takes its place in the view now.
            If item.Visible AndAlso item.VisibleIndex < 0 Then View.MoveColumn(item, Integer.MaxValue)
            If item.SortOrder <> ColumnSortOrder.None Then View.SortInfo.Sync(item)
            View.OnColumnChanged(item, True)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item = Me(index)
            If item.Visible Then item.Visible = False
            MyBase.RemoveItem(index)
            View?.SortInfo.Remove(item)
            item.Collection = Nothing
            View?.OnColumnChanged(item, True)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c In Me
                c.Collection = Nothing
            Next
            MyBase.ClearItems()
            View?.SortInfo.Clear()
            View?.OnColumnChanged(Nothing, True)
        End Sub
    End Class

    ''' The shown columns, by their place.
    Public Class GridColumnReadOnlyCollection
        Inherits System.Collections.ObjectModel.ReadOnlyCollection(Of GridColumn)
        Public Sub New(list As IList(Of GridColumn))
            MyBase.New(list)
        End Sub
    End Class

    Public Class GridColumnSortInfo
        Public Sub New(column As GridColumn, sortOrder As ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As ColumnSortOrder
    End Class

    ''' The sort columns of a view, first key first; kept in step with each column's SortOrder.
    Public Class GridColumnSortInfoCollection
        Implements IEnumerable(Of GridColumnSortInfo)

        Private ReadOnly _columns As New List(Of GridColumn)

        Public Sub New(view As ColumnView)
            Me.View = view
        End Sub

        Public ReadOnly Property View As ColumnView

        Public ReadOnly Property Count As Integer
            Get
                Return _columns.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As GridColumnSortInfo
            Get
                Return New GridColumnSortInfo(_columns(index), _columns(index).SortOrder)
            End Get
        End Property

        Public Sub Add(info As GridColumnSortInfo)
            Add(info.Column, info.SortOrder)
        End Sub

        Public Sub Add(column As GridColumn, order As ColumnSortOrder)
            column.SetSortOrderCore(order)
            If Not _columns.Contains(column) Then _columns.Add(column)
            View.OnSortChanged()
        End Sub

        Public Sub AddRange(infos As IEnumerable(Of GridColumnSortInfo))
            For Each i In infos
                i.Column.SetSortOrderCore(i.SortOrder)
                If Not _columns.Contains(i.Column) Then _columns.Add(i.Column)
            Next
            View.OnSortChanged()
        End Sub

        Public Sub ClearAndAddRange(infos As IEnumerable(Of GridColumnSortInfo))
            ClearCore()
            AddRange(infos)
        End Sub

        Private Sub ClearCore()
            For Each c In _columns
                c.SetSortOrderCore(ColumnSortOrder.None)
            Next
            _columns.Clear()
        End Sub

        Public Sub Clear()
            ClearCore()
            View.OnSortChanged()
        End Sub

        Friend Sub Remove(column As GridColumn)
            _columns.Remove(column)
        End Sub

        Friend Function IndexOfColumn(column As GridColumn) As Integer
            Return _columns.IndexOf(column)
        End Function

        Friend Sub MoveColumn(column As GridColumn, index As Integer)
            _columns.Remove(column)
            If index < 0 Then
                column.SetSortOrderCore(ColumnSortOrder.None)
            Else
                If column.SortOrder = ColumnSortOrder.None Then column.SetSortOrderCore(ColumnSortOrder.Ascending)
                _columns.Insert(Math.Min(index, _columns.Count), column)
            End If
            View.OnSortChanged()
        End Sub

        ''' Called when a column's SortOrder or GroupIndex changes: a sorted column stays in the list.
        Friend Sub Sync(column As GridColumn)
            If column.SortOrder = ColumnSortOrder.None Then
                _columns.Remove(column)
            ElseIf Not _columns.Contains(column) Then
                _columns.Add(column)
            End If
        End Sub

        ''' The sort keys in use: grouped columns first (by GroupIndex), then the others.
        Friend Function Keys() As List(Of GridColumn)
            Dim grouped = _columns.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex)
            Return grouped.Concat(_columns.Where(Function(c) c.GroupIndex < 0)).ToList()
        End Function

        Public Function GetEnumerator() As IEnumerator(Of GridColumnSortInfo) Implements IEnumerable(Of GridColumnSortInfo).GetEnumerator
            Return _columns.Select(Function(c) New GridColumnSortInfo(c, c.SortOrder)).ToList().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' A column of a TileView: it names a field that the tile template shows.
    Public Class TileViewColumn
        Inherits GridColumn
    End Class

End Namespace
