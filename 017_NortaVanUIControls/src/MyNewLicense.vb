' A user control that shows the current license through an HTML content control bound to the
' license object, and reacts to clicks on elements of that HTML by their id. Unlock and Lock
' clicks open a flyout dialog hosting uc_LicenseKey, then pass the entered key to SetLicense or
' RemoveLicense. Those two Async Subs wrap the network call in an overlay on the parent form,
' tracked by the shared _handle field, and then rebind or clear the HTML data context.
' PrintLicense builds a report preview from the same license data.
Imports Babel.Licensing.Service
Imports NortaVan.Core.Licensing
Imports System.Threading
Imports DevExpress.XtraDialogs
Imports DevExpress.Utils.Html
Imports System.Security.Policy
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraSplashScreen
Imports NortaVan.Core.Resources
Imports Babel.Licensing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.ComponentModel

Public Class MyNewLicense

    Private RegistryKey As String = "SOFTWARE\NortaVan"
    ''' <summary>
    ''' Overlay handle set by SetLicense and RemoveLicense just before their awaited call and closed
    ''' again in their Finally blocks.
    ''' </summary>
    Dim _handle As IOverlaySplashScreenHandle = Nothing

    ''' <summary>
    ''' Binds LicenseHelper.License as the HTML data context when it exists; when it is Nothing the
    ''' previous context stays. RefreshDataContext runs in both cases so the template re-evaluates
    ''' its bindings. Errors are passed up to the caller, such as the Load handler.
    ''' </summary>
    Public Sub ApplyLicenseData()
        Try
            Dim lic As Babel.Licensing.ILicense

            lic = LicenseHelper.License
            If Not Equals(lic, Nothing) Then
                Me.HtmlContentControl.DataContext = lic
            Else

            End If

            Me.HtmlContentControl.RefreshDataContext()
        Catch ex As Exception
            Throw ex

        End Try

    End Sub
   
    ''' <summary>
    ''' A failure while binding is shown in a message box, so the control still loads.
    ''' </summary>
    Private Sub MyNewLicense_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ApplyLicenseData()
            Me.Refresh()
        Catch ex As Exception
            UiHelper.ShowMessageBox("Αδεια", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the Id of the clicked HTML element, so these ids must match those in the HTML
    ''' template; any other id does nothing. The args are cast to DxHtmlElementEventArgs to reach
    ''' Element.
    ''' </summary>
    Private Sub OnButtonClick(ByVal sender As Object, ByVal args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)

        Select Case CType(args, DxHtmlElementEventArgs).Element.Id
            Case "Try"
                UiHelper.ShowMessageBox("Δοκιμαστική άδεια χρήσης", "Σύντομα διαθέσιμη", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case "Delete"
                Try
                    ' Only the local license is removed here; the HTML data context keeps the old
                    ' license until ApplyLicenseData or another rebinding runs.
                    LicenseHelper.Provider.DeleteLicense()
                    UiHelper.ShowMessageBox("Κατάργηση άδειας χρήσης", "Η τοπική άδεια χρήσης καταργήθηκε επιτυχώς")
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Κατάργηση άδειας χρήσης", ex.Message)
                End Try

            Case "Unlock"

                ' Each FlyoutCommand carries a DialogResult, and ShowDialog returns the Result of
                ' the command the user picks.
                Dim scheduleFlyoutAction As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction With {
                                .Image = Images.ButtonImages.Unlock,
                                .Caption = "Ενεργοποίηση άδειας χρήσης"
                            }
                scheduleFlyoutAction.Commands.Add(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand With {
                    .Result = DialogResult.Yes,
                    .Text = "Ενεργοποίηση"}
                )
                scheduleFlyoutAction.Commands.Add(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand With {
                    .Result = DialogResult.Cancel,
                    .Text = "Ακυρο"}
                )
                ' uc_LicenseKey is the flyout content; its type and Key are read after the dialog
                ' closes.
                Dim uc As New uc_LicenseKey
                Dim cd As FlyoutDialog = New FlyoutDialog(Me.FindForm(), scheduleFlyoutAction, uc) With {
                                .Name = "UnlockLicense",
                                .Text = "Αδεια χρήσης"
                            }
                Dim dr As DialogResult = cd.ShowDialog()
                ' Only Yes starts activation; Cancel leaves everything unchanged.
                Select Case dr
                    Case Windows.Forms.DialogResult.Yes
                        SetLicense(uc.type, uc.Key)
                    Case Windows.Forms.DialogResult.Cancel

                End Select

            Case "Lock"
                Dim scheduleFlyoutAction As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction With {
                                .Image = Images.ButtonImages.Lock,
                                .Description = "Θέλετε να απενεργοποιήσετε την άδεια χρήσης ?",
                                .Caption = "Απενεργοποίηση άδειας χρήσης"
                            }
                scheduleFlyoutAction.Commands.Add(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand With {
                    .Result = DialogResult.Yes,
                    .Text = "Απενεργοποίηση"}
                )
                scheduleFlyoutAction.Commands.Add(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand With {
                    .Result = DialogResult.Cancel,
                    .Text = "Ακυρο"}
                )
                ' Same key control with its button panel disabled; the key to deactivate is read
                ' from its dx_te_key text box.
                Dim uc As New uc_LicenseKey
                With uc
                    .WindowsUIButtonPanel.Enabled = False
                End With
                Dim cd As FlyoutDialog = New FlyoutDialog(Me.FindForm(), scheduleFlyoutAction, uc) With {
                                .Name = "lockLicense",
                                .Text = "Αδεια χρήσης"
                            }

                Dim dr As DialogResult = cd.ShowDialog()
                Select Case dr
                    Case Windows.Forms.DialogResult.Yes
                        ' RemoveLicense is an Async Sub, so this call returns at its first Await
                        ' and the click handler does not wait for it.
                        RemoveLicense(uc.dx_te_key.Text)
                    Case Windows.Forms.DialogResult.Cancel

                End Select

        End Select

    End Sub
    ''' <summary>
    ''' Shows a warning and stops when no license is loaded. The report gets a one-item list so its
    ''' detail band renders once for the license. The key label is filled directly from
    ''' LicenseHelper.Key.
    ''' </summary>
    Protected Friend Sub PrintLicense()
        Try
            Dim lic As Babel.Licensing.ILicense

            lic = LicenseHelper.License
            If Equals(lic, Nothing) Then
                UiHelper.ShowMessageBox("Εκτύπωση άδειας χρήσης", "Δεν υπάρχει άδεια χρήσης για εκτύπωση", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim rpt As New rpt_License
            rpt.dx_tc_key.Text = NortaVan.Core.Licensing.LicenseHelper.Key


            rpt.DataSource = New List(Of Object) From {lic}

            ' Using disposes the print tool once the preview dialog has closed.
            Using rpt_tool As ReportPrintTool = New ReportPrintTool(rpt)

                rpt_tool.ShowRibbonPreviewDialog()

            End Using
        Catch ex As Exception
            UiHelper.ShowMessageBox("Εκτύπωση άδειας χρήσης", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Branches on LicenseHelper.Mode, not on a passed type; modes other than Online and Floating
    ''' do nothing. Both handled branches end by clearing the data context so the HTML shows the
    ''' unlicensed state.
    ''' </summary>
    Private Async Sub RemoveLicense(Key As String)

        Select Case LicenseHelper.Mode

            Case LicensingMode.Online
                Try
                    ' The overlay covers the parent form while the network call is in progress.
                    _handle = SplashScreenManager.ShowOverlayForm(Me.FindForm)

                    ' The stored license exception is cleared before deactivating.
                    LicenseHelper.LicenseException = Nothing
                    Dim deactivationResult As DeactivateLicenseResult = Await LicenseHelper.Client.DeactivateLicenseAsync(Key)

                    Me.HtmlContentControl.DataContext = Nothing
                    Me.HtmlContentControl.RefreshDataContext()

                Catch ex As Exception
                    SplashScreenManager.CloseOverlayForm(_handle)
                    ' Online failures go through SendError, while floating failures below are
                    ' shown as a message box.
                    UiHelper.SendError("Απενεργοποίηση άδειας χρήσης", ex)
                Finally
                    SplashScreenManager.CloseOverlayForm(_handle)
                End Try

            Case (LicensingMode.Floating)

                Try
                    _handle = SplashScreenManager.ShowOverlayForm(Me.FindForm)

                    Dim result As ReleaseFloatingLicenseResult = Await LicenseHelper.Client.ReleaseFloatingLicenseAsync(Key)

                    ' After the floating license is released on the server, the locally held
                    ' license is reset as well.
                    LicenseHelper.ResetLicense()

                    Me.HtmlContentControl.DataContext = Nothing
                    Me.HtmlContentControl.RefreshDataContext()

                Catch ex As Exception
                    SplashScreenManager.CloseOverlayForm(_handle)
                    UiHelper.ShowMessageBox("Απενεργοποίηση άδειας χρήσης", ex.Message)
                Finally
                    SplashScreenManager.CloseOverlayForm(_handle)
                End Try
        End Select

    End Sub
    
    ''' <summary>
    ''' Online activation awaits LicenseHelper.Activate with the key and binds the returned license.
    ''' The Floating case has no action.
    ''' </summary>
    Private Async Sub SetLicense(Type As LicensingMode, Key As String)

        Select Case Type

            Case LicensingMode.Online
                Try
                    _handle = SplashScreenManager.ShowOverlayForm(Me.FindForm)

                    Dim lic As ILicense = Await LicenseHelper.Activate(Key)

                    Me.HtmlContentControl.DataContext = lic
                    ' The license page is attached to AppsScreen only when it has no parent yet.
                    ' The view update pair groups the change so the view lays out once, and
                    ' Manager.Update then applies it.
                    If Equals(UiHelper.LicensePage.Parent, Nothing) Then
                        UiHelper.View.BeginUpdate()
                        With UiHelper.LicensePage
                            .BeginUpdate()
                            .Parent = UiHelper.AppsScreen
                            .EndUpdate()
                        End With
                        UiHelper.View.EndUpdate()
                        UiHelper.Manager.Update()
                    End If
                Catch ex As Exception
                    ' Errors from activation or from attaching the page are shown in a message box
                    ' after the overlay is closed.
                    SplashScreenManager.CloseOverlayForm(_handle)
                    UiHelper.ShowMessageBox("Ενεργοποίηση άδειας χρήσης", ex.Message)
                Finally
                    SplashScreenManager.CloseOverlayForm(_handle)
                End Try

            Case LicensingMode.Floating

        End Select

    End Sub
End Class
