' A user control for choosing a licensing mode on a checkable button panel and entering a key,
' with each button's Tag holding its mode; on load it checks the button matching the current
' LicenseHelper mode and shows the stored key.
Imports Babel.Licensing
Imports Babel.Licensing.Service
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraBars.Docking2010

Public Class uc_LicenseKey
    Public _type As LicensingMode
    Public _key As String

    Public ReadOnly Property type As LicensingMode
        Get
            ' Reads the Tag of the first checked button, so a button must be checked before this
            ' is read.
            Return DirectCast(WindowsUIButtonPanel.Buttons.Where(Function(x) x.IsChecked).FirstOrDefault, WindowsUIButton).Tag
        End Get
    End Property
    Public ReadOnly Property Key As String
        Get
            Return dx_te_key.EditValue
        End Get

    End Property

    Private Sub WindowsUIButtonPanel_ButtonChecked(sender As Object, e As ButtonEventArgs) Handles WindowsUIButtonPanel.ButtonChecked


        Dim enum_type As LicensingMode = DirectCast(e.Button, WindowsUIButton).Tag

        Select Case enum_type
            Case Is <> LicensingMode.File

            Case Else
                dx_te_key.Properties.Buttons(0).Enabled = True
                Return
        End Select

        dx_te_key.Properties.Buttons(0).Enabled = False

    End Sub

    Private Sub uc_LicenseKey_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Dim licence = WindowsUIButtonPanel.Buttons.Where(Function(x) DirectCast(x, WindowsUIButton).Tag = NortaVan.Core.Licensing.LicenseHelper.Mode).FirstOrDefault
        ' If no button's Tag matches the stored mode, the panel's checked state is left as it is.
        If Not Object.Equals(licence, Nothing) Then
            CType(licence, WindowsUIButton).Checked = True
        End If

        dx_te_key.EditValue = NortaVan.Core.Licensing.LicenseHelper.Key

    End Sub
End Class
