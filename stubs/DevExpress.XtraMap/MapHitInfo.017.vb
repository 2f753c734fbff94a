' Stand-in for the map's hit info: whether a pushpin lies under the point.
Namespace DevExpress.XtraMap

    Partial Public Class MapHitInfo
        Public ReadOnly Property InMapPushpin As Boolean
            Get
                Return _objects.Any(Function(o) TypeOf o Is MapPushpin)
            End Get
        End Property
    End Class

End Namespace
