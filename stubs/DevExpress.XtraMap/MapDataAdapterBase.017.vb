' Stand-in for the number of items a map data adapter holds (017's route layers check it before drawing a path).
Namespace DevExpress.XtraMap

    Partial Public Class MapDataAdapterBase
        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
    End Class

End Namespace
