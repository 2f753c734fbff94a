' Stand-in for the map items collection's Add that gives back the new item's index (017's layers read it).
Namespace DevExpress.XtraMap

    Partial Public Class MapItemCollection
        Public Shadows Function Add(item As MapItem) As Integer
            MyBase.Add(item)
            Return Count - 1
        End Function
    End Class

End Namespace
