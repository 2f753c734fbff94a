' A user control for choosing a license: a file picker, a key editor and a licensing-mode
' selector, where each valid choice calls SetLicense. The file picker and the key editor's value
' change call it directly; a mode change calls it only for Key or TryOut, and only once a key has
' been typed. Before that, a change to File mode is cancelled unless the file editor holds a path
' that exists. LoadPackets binds a fixed table of six packets to the grid, five of them chained so
' that each names the previous one as Parent.
Imports System.IO

Imports Babel.Licensing.Service
Imports NortaVan.Core.Resources


Public Class uc_license

    Private _handle As DevExpress.XtraSplashScreen.IOverlaySplashScreenHandle = Nothing

    Private Sub uc_license_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub LoadPackets()

        Dim loPackets As New List(Of Packet)
        ' Start-Up has no Parent; each later tiered packet points at the one added just before it,
        ' so the indexes 0 to 3 depend on this order of Add calls.
        loPackets.Add(New Packet With {.PacketName = "Start-Up", .Price = 850, .Photo = NortaVan.Core.Resources.Images.ButtonImages.Wizard, .Active = False, .Features = {"Appointments", "Warehouse"}})
        loPackets.Add(New Packet With {.PacketName = "Basic", .Price = 1950, .Photo = NortaVan.Core.Resources.Images.ButtonImages.Wizard, .Active = False, .Features = {"Routes", "Reports"}, .Parent = loPackets(0)})
        loPackets.Add(New Packet With {.PacketName = "Advance", .Price = 2400, .Photo = NortaVan.Core.Resources.Images.ButtonImages.Wizard, .Active = False, .Features = {"Production", "AutoMess"}, .Parent = loPackets(1)})
        loPackets.Add(New Packet With {.PacketName = "Ultimate", .Price = 3200, .Photo = NortaVan.Core.Resources.Images.ButtonImages.Wizard, .Active = False, .Features = {"CallCenter", "Campains"}, .Parent = loPackets(2)})
        loPackets.Add(New Packet With {.PacketName = "Full", .Price = 5550, .Photo = NortaVan.Core.Resources.Images.ButtonImages.Wizard, .Active = True, .Features = {"UltraMobile_In", "UltraMobile_Out", "Stats"}, .Parent = loPackets(3)})
        ' Custom has no Parent, a price of 0 and an empty Features array, so its FeaturesString is
        ' an empty string.
        loPackets.Add(New Packet With {.PacketName = "Custom", .Price = 0, .Photo = NortaVan.Core.Resources.Images.ButtonImages.Wizard, .Active = False, .Features = New String() {}})

        GridControl.DataSource = loPackets

    End Sub

    Public Sub ApplyLicenseData()

    End Sub

    Private Sub dx_sb_Activate_Click(sender As Object, e As EventArgs) Handles dx_sb_Activate.Click
        SetLicense()
    End Sub

    Private Sub LockFields()

    End Sub

    Private Sub dx_be_File_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dx_be_File.ButtonClick

        ' Does nothing while the editor is locked read-only, so no dialog opens and SetLicense is
        ' not called.
        If (dx_be_File.ReadOnly) Then Return

        Dim dlg As New DevExpress.XtraEditors.XtraOpenFileDialog()
        With dlg
            .Title = "Επιλογή αρχείου αδειοδότησης"
            .Filter = "Αδειες χρήσης (*.licenses)|*.licenses"
            ' RestoreDirectory puts the process's current directory back after the dialog closes,
            ' so browsing does not change later relative paths.
            .RestoreDirectory = True
            .InitialDirectory = Application.StartupPath
        End With

        Dim strfilename As String = Nothing

        If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The chosen path is stored in the editor before SetLicense runs; a cancelled dialog
            ' leaves the old value untouched.
            dx_be_File.EditValue = dlg.FileName
            SetLicense()
        Else
            Exit Sub
        End If

    End Sub


    Private Sub dx_icbe_Mode_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs)

        Select Case CType(e.NewValue, Babel.Licensing.Service.LicensingMode)

            Case Babel.Licensing.Service.LicensingMode.File
                ' OrElse skips File.Exists when the text holds invalid path characters or is
                ' Nothing; either failure cancels the switch, so File mode is kept only with an
                ' existing file.
                If Not IsValidFileNameOrPath(dx_be_File.EditValue) OrElse Not File.Exists(dx_be_File.EditValue) Then e.Cancel = True
            Case Babel.Licensing.Service.LicensingMode.Key
                e.Cancel = False
            Case Babel.Licensing.Service.LicensingMode.TryOut
                e.Cancel = False
        End Select

    End Sub

    Private Sub dx_icbe_Mode_EditValueChanged(sender As Object, e As EventArgs)

        ' An empty key or the text " - " counts as no key, so the mode change triggers nothing.
        If String.IsNullOrEmpty(dx_te_Key.EditValue) OrElse dx_te_Key.EditValue = " - " Then Exit Sub

        Select Case CType(dx_icbe_Mode.EditValue, Babel.Licensing.Service.LicensingMode)

            ' File mode does nothing here; in that mode SetLicense is called from the file picker.
            Case Babel.Licensing.Service.LicensingMode.File
            Case Babel.Licensing.Service.LicensingMode.Key
                SetLicense()
            Case Babel.Licensing.Service.LicensingMode.TryOut
                SetLicense()

        End Select

    End Sub

    Private Sub dx_te_Key_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs)


    End Sub

    Private Sub dx_te_Key_EditValueChanged(sender As Object, e As EventArgs)


        SetLicense()


    End Sub


    Private Async Sub SetLicense()


    End Sub


    Private Async Sub dx_te_key_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)


    End Sub

    Public Function IsValidFileNameOrPath(ByVal name As String) As Boolean
        ' Determines if the name Is Of valid format, 
        ' Returns a boolean

        If name Is Nothing Then
            Return False
        Else
            ' Check for Invalid File path chars
            For Each invalidChar As Char In System.IO.Path.GetInvalidPathChars()
                ' InStr is 1-based and returns 0 when the character is absent, so any hit rejects
                ' the name. Only path characters are checked, so an empty string returns True.
                If InStr(name, invalidChar) > 0 Then Return False
            Next
            Return True
        End If

    End Function

    Public Class Packet

        Public Property PacketName As String

        Public Property Price As Int32

        Public Property Photo As Bitmap

        Public Property Active As Boolean

        Public Property Features As String()
        Public Property Parent As Packet

        Public ReadOnly Property ParentPacketName As String
            Get
                ' _parent and _features are the backing fields of the auto-properties Parent and
                ' Features.
                If Not Object.Equals(_parent, Nothing) Then
                    ' Example: Basic shows "Start-Up + ".
                    Return String.Format("{0} + ", _parent.PacketName)
                Else
                    Return "-"
                End If
            End Get
        End Property

        Public ReadOnly Property TotalFeatures As String()
            Get
                If Not Object.Equals(_parent, Nothing) Then
                    ' Union merges only the direct parent's own Features and drops duplicates.
                    ' Example: Advance gives Production, AutoMess, Routes, Reports, without
                    ' Start-Up's features.
                    Return _features.Union(_parent.Features).ToArray()
                Else
                    Return _features
                End If
            End Get
        End Property

        Public ReadOnly Property FeaturesString As String
            Get
                Return String.Join(",", _features)
            End Get
        End Property

    End Class

End Class
