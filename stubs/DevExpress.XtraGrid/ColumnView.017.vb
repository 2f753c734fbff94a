' Stand-in for XtraGrid: the selected rows' objects that the routes screen (017 sg_Routes) reads.
Namespace DevExpress.XtraGrid.Views.Base

    Partial Public Class ColumnView
        ''' <summary>The data objects of the selected rows, in the order of GetSelectedRows.</summary>
        Public Function GetSelectedObjects() As Object()
            Return GetSelectedRows().Select(Function(h) GetRow(h)).ToArray()
        End Function
    End Class

End Namespace
