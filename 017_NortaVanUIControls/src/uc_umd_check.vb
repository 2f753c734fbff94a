''' <summary>
''' Double-clicking the title control copies its Tag value to the clipboard as text.
''' </summary>
Public Class uc_umd_check
    Private Sub dx_sli_Title_DoubleClick(sender As Object, e As EventArgs) Handles dx_sli_Title.DoubleClick
        My.Computer.Clipboard.SetText(sender.Tag)
    End Sub
End Class
