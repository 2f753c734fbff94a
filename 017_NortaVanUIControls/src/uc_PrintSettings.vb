' User control exposing a public SplitGroup field for callers to assign, and handling changes to
' its zoom track bar.
Imports NortaVan.UI.BaseObjects
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Public Class uc_PrintSettings

    Public Group As SplitGroup

    Private Sub dx_tbc_Zoom_ValueChanged(sender As Object, e As EventArgs) Handles dx_tbc_Zoom.ValueChanged
        ' Object.Equals against Nothing checks whether Group has been assigned yet.
        If Not Object.Equals(Me.Group, Nothing) Then
        End If
    End Sub
End Class
