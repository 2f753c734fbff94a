' Stand-in for the items a bound layer's adapter made from its source (017's FleetLayer hands them to its DataLoaded again after a tick).
Namespace DevExpress.XtraMap

    Partial Public Class VectorItemsLayer
        ''' <summary>The items the layer's adapter made at its last load; empty with no adapter.</summary>
        Public ReadOnly Property DataItems As IList(Of MapItem)
            Get
                If Data Is Nothing Then Return New List(Of MapItem)
                Return Data.Items.ToList()
            End Get
        End Property
    End Class

End Namespace
