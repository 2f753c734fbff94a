' Settings user control that applies the user's font choices to the shared DevExpress default font
' immediately, and lets the user browse for a local .db3 database file and an .fcs settings file.
' The font handlers build a new default font and force every control using the default look and
' feel to refresh. The browse handlers only place the chosen path in their editor and do not write
' it back to settings.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls


Public Class uc_Config


#Region "Constructor"


    Public Sub New()
        Me.InitializeComponent()
    End Sub
#End Region

    Private Sub dx_spin_UI_FontSize_ValueChanged(sender As Object, e As EventArgs) Handles FontSizeEdit.ValueChanged


        Dim _sc As SpinEdit = DirectCast(sender, SpinEdit)


        ' Only user edits apply the font, so setting the value from code does not reset it.
        If _sc.IsEditorActive = True Then

            Dim _TempFont As Font = DevExpress.Utils.AppearanceObject.DefaultFont

            ' Keeps the current family and changes only the size, taken late-bound from EditValue.
            DevExpress.Utils.AppearanceObject.DefaultFont = New Font(_TempFont.FontFamily, sender.EditValue)
            DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
        End If
    End Sub

    Private Sub dx_fe_UI_FontName_EditValueChanged(sender As Object, e As EventArgs) Handles FontNameEdit.EditValueChanged

        Dim _sc As FontEdit = DirectCast(sender, FontEdit)

        If _sc.IsEditorActive = True Then


            ' The size is converted to Short, so a fractional size such as 9.6 becomes 10.
            DevExpress.Utils.AppearanceObject.DefaultFont = New Font(FontNameEdit.EditValue.ToString, CType(FontSizeEdit.EditValue, Short))
            DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
        End If
    End Sub
    Private Sub dx_be_DB_Database_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles DatabasePathEdit.ButtonClick
        ' The dialog preselects the stored path, and CheckFileExists blocks picking a file that
        ' does not exist.
        Dim _db As New XtraOpenFileDialog With {
            .FileName = My.Settings.DB_Local,
            .Filter = "Sqlitem (*.db3)|*.db3",
            .ValidateNames = True,
            .CheckFileExists = True,
            .CheckPathExists = True,
            .InitialDirectory = Application.StartupPath
        }

        If _db.ShowDialog() = DialogResult.OK Then
            DatabasePathEdit.EditValue = _db.FileName
        End If
    End Sub
    Private Sub dx_be_FaconFile_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles dx_be_FaconFile.ButtonClick

        Dim _db As New XtraOpenFileDialog With {
            .FileName = My.Settings.FaconFile,
            .Filter = "Αρχεία ρυθμίσεων facon server (*.fcs)|*.fcs",
            .ValidateNames = True,
            .CheckFileExists = True,
            .CheckPathExists = True,
            .InitialDirectory = Application.StartupPath
        }

        If _db.ShowDialog() = DialogResult.OK Then
            dx_be_FaconFile.EditValue = _db.FileName
        End If
    End Sub

End Class
