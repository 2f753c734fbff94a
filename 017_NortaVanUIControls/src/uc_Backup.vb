' A user control for making a database backup inside a flyout dialog. It loads the backup path and
' the compress setting from the current defaults. It saves the compress toggle back to the current
' profile whenever it changes, and closes its parent dialog with Yes on exit or after a backup.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports System.Data.SqlClient
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.XtraRichEdit.Model.History
Imports NortaVan.Utils.WorkDays
Imports DevExpress.Utils.Behaviors
Imports DevExpress.Utils.CommonDialogs
Imports DevExpress.XtraEditors.Behaviors
Imports NortaVan.Data.Controler

Public Class uc_Backup
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        Me.dx_be_Path.EditValue = dbHelper.Defaults.CurrentDevice.Branch.Company.App_BackupPath
        Me.dx_tgsw_Compress.EditValue = dbHelper.Defaults.CurrentProfile.CompressBackup
        ' The handler is attached only after the saved value is loaded, so loading it does not
        ' trigger a profile save.
        AddHandler Me.dx_tgsw_Compress.EditValueChanged, AddressOf dx_tgsw_Compress_EditValueChanged
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub dx_Button_Exit_Click(sender As Object, e As EventArgs) Handles dx_Button_Exit.Click
        ' The control must be hosted directly in a FlyoutDialog for this cast to succeed.
        With CType(Me.Parent, DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog)
            .DialogResult = DialogResult.Yes
            .Hide()

        End With

    End Sub
    Private Sub dx_Button_Backup_Click(sender As Object, e As EventArgs) Handles dx_Button_Backup.Click
        Dim result = dbHelper.Tools.dbTools.dbBackup(Me.dx_be_Path.EditValue, Me.dx_pgc)
        ' A Boolean result of either value closes the dialog, an Exception shows its inner
        ' message, and any other result does nothing.
        If TypeOf result Is Boolean Then
            With CType(Me.Parent, DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog)
                .DialogResult = DialogResult.Yes
                .Hide()

            End With
        ElseIf TypeOf result Is Exception Then
            Dim ex = CType(result, Exception)
            UiHelper.ShowMessageBox("Δημιουργία αντιγράφου ασφαλείας", ex.InnerException.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub

    Private Sub dx_tgsw_Compress_EditValueChanged(sender As Object, e As EventArgs)
        dbHelper.Defaults.CurrentProfile.CompressBackup = Me.dx_tgsw_Compress.EditValue
        dbHelper.Defaults.CurrentProfile.Save()
    End Sub


End Class
