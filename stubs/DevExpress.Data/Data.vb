' Stand-in for DevExpress.Data core: the enums and event arguments NortaVan's grids and columns name.
Namespace DevExpress.Data

    Public Enum UnboundColumnType
        Bound
        [Integer]
        [Decimal]
        [DateTime]
        [String]
        [Boolean]
        [Object]
    End Enum

    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum

    Public Enum SummaryItemType
        Sum
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum

    Public Enum CustomSummaryProcess
        Start
        Calculate
        Finalize
    End Enum

    ''' <summary>Nothing is downloaded in the background here, so there is nothing to suppress.</summary>
    Public NotInheritable Class AsyncDownloadPolicy
        Public Shared Sub SuppressAll()
        End Sub
    End Class

    Public Class CustomSummaryEventArgs
        Inherits EventArgs
        Public Property SummaryProcess As CustomSummaryProcess
        Public Property TotalValue As Object
        Public Property FieldValue As Object
        Public Property RowHandle As Integer
        Public Property Item As Object
        Public Property IsTotalSummary As Boolean
    End Class

    Public Class RowDeletedEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, row As Object)
            Me.RowHandle = rowHandle
            Me.Row = row
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Row As Object
    End Class

    Public Class SelectionChangedEventArgs
        Inherits EventArgs
        Public Sub New()
        End Sub
        Public Sub New(action As System.ComponentModel.CollectionChangeAction, controllerRow As Integer)
            Me.Action = action
            Me.ControllerRow = controllerRow
        End Sub
        Public ReadOnly Property Action As System.ComponentModel.CollectionChangeAction
        Public ReadOnly Property ControllerRow As Integer
    End Class

    Public Class SubstituteFilterEventArgs
        Inherits EventArgs
        Public Sub New(filter As DevExpress.Data.Filtering.CriteriaOperator)
            Me.Filter = filter
        End Sub
        Public Property Filter As DevExpress.Data.Filtering.CriteriaOperator
    End Class

End Namespace

Namespace DevExpress.Data.Utils
    Public Enum EasingMode
        EaseIn
        EaseOut
        EaseInOut
    End Enum
End Namespace

Namespace DevExpress.Data.Helpers
    ''' <summary>A grid data source whose rows are dictionaries of column values.</summary>
    Public Class ListIDictionary
        Inherits System.Collections.ObjectModel.Collection(Of IDictionary)
        Public Sub New()
        End Sub
        Public Sub New(rows As IList(Of IDictionary))
            MyBase.New(rows)
        End Sub
    End Class
End Namespace

Namespace DevExpress.Data.Mask
    ''' <summary>The kinds of input masks an editor's MaskSettings name; the editors apply them.</summary>
    Public MustInherit Class MaskManager
    End Class
    ''' <summary>
    ''' These mask managers have empty bodies in this stub and do no masking, unlike the DevExpress
    ''' ones, which parse, validate and format the text typed into a masked editor.
    ''' </summary>
    Public Class DateTimeMaskManager
        Inherits MaskManager
    End Class
    Public Class TimeOnlyMaskManager
        Inherits DateTimeMaskManager
    End Class
    Public Class NumericMaskManager
        Inherits MaskManager
    End Class
    Public Class RegExpMaskManager
        Inherits MaskManager
    End Class
    Public Class RegularMaskManager
        Inherits MaskManager
    End Class
End Namespace
