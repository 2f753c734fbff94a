' Stand-in for the tile group's view info: the view info of each of its items, found by row and column.
Namespace DevExpress.XtraEditors

    Partial Public Class TileGroupViewInfo
        ''' <summary>The view info of the group's items that are shown.</summary>
        Public ReadOnly Property Items As TileItemViewInfoCollection
            Get
                Dim list As New TileItemViewInfoCollection()
                If Group?.Control Is Nothing Then Return list
                For Each item As TileItem In Group.Items
                    Dim info = Group.Control.ItemInfoOf(item)
                    If info IsNot Nothing Then list.Add(info)
                Next
                Return list
            End Get
        End Property
    End Class

    Public Class TileItemViewInfoCollection
        Inherits List(Of TileItemViewInfo)

        ''' <summary>Rows are the items' distinct tops, columns the distinct lefts in a row, sub-columns the items at one cell.</summary>
        Public Function GetItem(row As Integer, column As Integer, subColumn As Integer) As TileItemViewInfo
            Dim rows = Me.Select(Function(i) i.Bounds.Top).Distinct().OrderBy(Function(t) t).ToList()
            If row < 0 OrElse row >= rows.Count Then Return Nothing
            Dim inRow = Me.Where(Function(i) i.Bounds.Top = rows(row)).ToList()
            Dim columns = inRow.Select(Function(i) i.Bounds.Left).Distinct().OrderBy(Function(l) l).ToList()
            If column < 0 OrElse column >= columns.Count Then Return Nothing
            Dim inCell = inRow.Where(Function(i) i.Bounds.Left = columns(column)).ToList()
            Return If(subColumn >= 0 AndAlso subColumn < inCell.Count, inCell(subColumn), Nothing)
        End Function
    End Class

End Namespace
