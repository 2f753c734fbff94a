' A user control for choosing a server: pressing the server combo's buttons calls GetServerList,
' which clears the server list under a wait cursor. Any error is shown in a message box, and then
' the popup opens and the cursor is restored.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public Class uc_dbConnection

    Private Sub uc_dbConnection_Load(sender As Object, e As EventArgs) Handles Me.Load


    End Sub

    Private Sub Cbo_ServerNames_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles Cbo_ServerNames.ButtonClick

        Select Case e.Button.Kind
            Case ButtonPredefines.Combo
                ' The dropdown arrow reloads only when the list is empty, so reopening keeps the
                ' loaded entries, while the ellipsis always reloads.
                If Cbo_ServerNames.Properties.Items.Count = 0 Then GetServerList()
            Case ButtonPredefines.Ellipsis
                GetServerList()
        End Select

    End Sub
    Private Sub GetServerList()
        Try
            Dim dt As DataTable

            ' This is set on the top-level control so the whole form shows busy, not just this
            ' control.
            Me.TopLevelControl.Cursor = Cursors.WaitCursor
            Cbo_ServerNames.Properties.Items.Clear()

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Αναζήτηση SQL Server", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' This runs in Finally, so the popup opens and the cursor resets even after an error.
            Cbo_ServerNames.ShowPopup()
            Me.TopLevelControl.Cursor = Cursors.Default
        End Try

    End Sub
    Private Sub Cbo_Database_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles Cbo_Database.ButtonClick

    End Sub
    Private Sub ShowDatabases(Sender As ComboBoxEdit, selectDefault As Boolean)

        Dim cur As Cursor = Nothing

    End Sub
End Class
