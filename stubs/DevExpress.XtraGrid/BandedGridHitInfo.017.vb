' Stand-in for the banded hit info's Column, which is a banded column with its owner band.
Namespace DevExpress.XtraGrid.Views.BandedGrid.ViewInfo

    Partial Public Class BandedGridHitInfo
        Public Shadows ReadOnly Property Column As BandedGridColumn
            Get
                Return TryCast(MyBase.Column, BandedGridColumn)
            End Get
        End Property
    End Class

End Namespace
