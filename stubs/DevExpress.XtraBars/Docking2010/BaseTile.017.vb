' Stand-in for the tile's update bracket: the container that draws the tile holds its layout until EndUpdate.
Namespace DevExpress.XtraBars.Docking2010.Views.WindowsUI

    Partial Public Class BaseTile

        Public Sub BeginUpdate()
            Owner?.BeginUpdate()
        End Sub

        Public Sub EndUpdate()
            Owner?.EndUpdate()
        End Sub

    End Class

End Namespace
