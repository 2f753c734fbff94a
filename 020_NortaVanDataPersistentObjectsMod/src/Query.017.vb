Imports DevExpress.Xpo

''' <summary>
''' The pivot views saved for a query (PivotLayout.Query is the other end) and the one the statistics
''' screens (017 sg_Stats, fp_PivotProperties) open with.
''' </summary>
Partial Public Class Query

    <Association("PivotLayoutReferencesQuery")>
    Public ReadOnly Property PivotLayouts As XPCollection(Of PivotLayout)
        Get
            Return GetCollection(Of PivotLayout)(NameOf(PivotLayouts))
        End Get
    End Property

    Private fDefaultPivotLayout As PivotLayout
    <NoForeignKey>
    Public Property DefaultPivotLayout As PivotLayout
        Get
            Return fDefaultPivotLayout
        End Get
        Set(value As PivotLayout)
            SetPropertyValue(NameOf(DefaultPivotLayout), fDefaultPivotLayout, value)
        End Set
    End Property

End Class
