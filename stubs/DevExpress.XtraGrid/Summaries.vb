' Stand-in for the XtraGrid summaries and format conditions: totals computed from the view's rows.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    Public Enum ColumnSortMode
        [Default]
        Value
        DisplayText
        Custom
    End Enum

    Public Enum FormatConditionEnum
        None
        Equal
        NotEqual
        Between
        NotBetween
        Less
        Greater
        GreaterOrEqual
        LessOrEqual
        Expression
    End Enum

    Public Class GridSummaryItem
        Private _summaryValue As Object

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String, tag As Object)
            Me.New(summaryType, fieldName, displayFormat)
            Me.Tag = tag
        End Sub

        Public Property SummaryType As SummaryItemType = SummaryItemType.None
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
        Public Property Tag As Object

        ''' The view whose rows the summary counts.
        Friend Overridable ReadOnly Property OwnerView As ColumnView
            Get
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property SummaryValue As Object
            Get
                OwnerView?.EnsureSummaries()
                Return _summaryValue
            End Get
        End Property

        Friend Sub SetValue(value As Object)
            _summaryValue = value
        End Sub

        ''' The value as the footer shows it.
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing Then Return ""
            Dim fmt = If(String.IsNullOrEmpty(DisplayFormat), "{0}", DisplayFormat)
            If Not fmt.Contains("{") Then fmt = "{0:" & fmt & "}"
            Return String.Format(fmt, value)
        End Function
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType)
            Me.SummaryType = summaryType
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String, tag As Object)
            MyBase.New(summaryType, fieldName, displayFormat, tag)
        End Sub

        Public Property Owner As GridColumn

        Friend Overrides ReadOnly Property OwnerView As ColumnView
            Get
                Return Owner?.View
            End Get
        End Property
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, showInColumn As GridColumn, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
            Me.ShowInGroupColumnFooter = showInColumn
        End Sub

        Public Property ShowInGroupColumnFooter As GridColumn
        Friend View As ColumnView

        Friend Overrides ReadOnly Property OwnerView As ColumnView
            Get
                Return View
            End Get
        End Property
    End Class

    Public Class GridColumnSummaryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumnSummaryItem)

        Public Sub New(column As GridColumn)
            Me.Column = column
        End Sub

        Public ReadOnly Property Column As GridColumn

        Public Overloads Function Add(summaryType As SummaryItemType, fieldName As String, displayFormat As String) As GridColumnSummaryItem
            Dim item As New GridColumnSummaryItem(summaryType, fieldName, displayFormat)
            Add(item)
            Return item
        End Function

        Public Sub AddRange(items As IEnumerable(Of GridSummaryItem))
            For Each i In items
                Add(CType(i, GridColumnSummaryItem))
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumnSummaryItem)
            item.Owner = Column
            If String.IsNullOrEmpty(item.FieldName) Then item.FieldName = Column.FieldName
            MyBase.InsertItem(index, item)
            Column.View?.InvalidateSummaries()
        End Sub
    End Class

    Public Class GridGroupSummaryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridGroupSummaryItem)

        Public Sub New(view As ColumnView)
            Me.View = view
        End Sub

        Public ReadOnly Property View As ColumnView

        Public Sub AddRange(items As IEnumerable(Of GridSummaryItem))
            For Each i In items
                Add(CType(i, GridGroupSummaryItem))
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridGroupSummaryItem)
            item.View = View
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    ''' A conditional style: rows or cells that meet the rule's expression take its appearance.
    Public Class GridFormatRule
        Public Property Name As String = ""
        Public Property Column As GridColumn
        Public Property ColumnApplyTo As GridColumn
        Public Property ApplyToRow As Boolean
        Public Property StopIfTrue As Boolean
        Public Property Enabled As Boolean = True
        ''' <summary>
        ''' Of all rule kinds, only a FormatConditionRuleExpression held here changes how rows look
        ''' in this stub (see ApplyFormatRules), while XtraGrid also applies its other rule kinds,
        ''' such as value, data bar and icon set rules.
        ''' </summary>
        Public Property Rule As Object
        Public Property Tag As Object
    End Class

    Public Class GridFormatRuleCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridFormatRule)

        Public Sub AddRange(rules As IEnumerable(Of GridFormatRule))
            For Each r In rules
                Add(r)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As GridFormatRule
            Get
                Return Me.FirstOrDefault(Function(r) r.Name = name)
            End Get
        End Property
    End Class

    ''' The older form of a conditional style, by a condition and its expression or values.
    Public Class StyleFormatCondition
        Public Sub New()
        End Sub

        Public Sub New(condition As FormatConditionEnum, column As GridColumn, tag As Object, val1 As Object)
            Me.Condition = condition
            Me.Column = column
            Me.Tag = tag
            Me.Value1 = val1
        End Sub

        Public Sub New(condition As FormatConditionEnum, column As GridColumn, tag As Object, val1 As Object, val2 As Object, applyToRow As Boolean)
            Me.New(condition, column, tag, val1)
            Me.Value2 = val2
            Me.ApplyToRow = applyToRow
        End Sub

        ''' <summary>
        ''' Only conditions set to FormatConditionEnum.Expression are painted in this stub, by their
        ''' Expression. Equal, Between and the other comparisons against Value1 and Value2 change
        ''' nothing here, while XtraGrid applies them.
        ''' </summary>
        Public Property Condition As FormatConditionEnum
        Public Property Column As GridColumn
        Public Property Expression As String = ""
        Public Property Value1 As Object
        Public Property Value2 As Object
        Public Property ApplyToRow As Boolean
        Public Property Tag As Object
        Public ReadOnly Property Appearance As New AppearanceObjectEx()
    End Class

    Public Class StyleFormatConditionCollection
        Inherits System.Collections.ObjectModel.Collection(Of StyleFormatCondition)

        Public Sub AddRange(conditions As IEnumerable(Of StyleFormatCondition))
            For Each c In conditions
                Add(c)
            Next
        End Sub
    End Class

End Namespace
