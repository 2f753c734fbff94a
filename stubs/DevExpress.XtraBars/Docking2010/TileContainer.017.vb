' Stand-in for the tile container's count of its tiles.
Namespace DevExpress.XtraBars.Docking2010.Views.WindowsUI

    Partial Public Class TileContainer
        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
    End Class

End Namespace
