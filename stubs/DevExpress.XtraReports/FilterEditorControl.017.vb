' Stand-in for the filter editor's FilterChanged: raised when the user changes the criteria text.
Namespace DevExpress.DataAccess.UI

    Partial Public Class FilterEditorControl
        Public Event FilterChanged As EventHandler(Of DevExpress.XtraEditors.FilterChangedEventArgs)

        Private Sub RaiseFilterChanged(sender As Object, e As EventArgs) Handles Me.FilterStringChanged
            RaiseEvent FilterChanged(Me, New DevExpress.XtraEditors.FilterChangedEventArgs())
        End Sub
    End Class

End Namespace
