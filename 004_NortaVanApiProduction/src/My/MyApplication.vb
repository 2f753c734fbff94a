' At application startup, this sets the UI culture to Greek and switches the keyboard to the
' installed input language that matches the current culture. It also registers the DevExpress
' bonus skins, turns on DirectX painting and form skins, and suppresses asynchronous downloads. It
' then installs translated localizers for the DevExpress controls and blocks all report scripts.
' The localizers must be in place before any form is shown.
Imports NortaVan.UI.BaseObjects

Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("el-GR")
            ' Language() matches installed languages against CurrentCulture, not the
            ' CurrentUICulture set above. If nothing matches, the current input language is kept.
            InputLanguage.CurrentInputLanguage = Language()
            DevExpress.UserSkins.BonusSkins.Register()
            DevExpress.XtraEditors.WindowsFormsSettings.ForceDirectXPaint()
            DevExpress.XtraEditors.WindowsFormsSettings.EnableFormSkins()
            DevExpress.Data.AsyncDownloadPolicy.SuppressAll()
            ' Because InitializeLocalizers is Public, it can also be called later to reassign
            ' every Active localizer.
            InitializeLocalizers()
            ' Deny mode stops scripts from running in every report the application loads.
            DevExpress.XtraReports.Security.ScriptPermissionManager.GlobalInstance = New DevExpress.XtraReports.Security.ScriptPermissionManager(DevExpress.XtraReports.Security.ExecutionMode.Deny)
        End Sub

        Public Sub InitializeLocalizers()
            DevExpress.XtraGrid.Localization.GridLocalizer.Active = New oGridLocalizer()
            DevExpress.XtraBars.Localization.BarLocalizer.Active = New oBarLocalizer()
            DevExpress.XtraEditors.Controls.Localizer.Active = New oEditorsLocalizer()
            DevExpress.XtraLayout.Localization.LayoutLocalizer.Active = New oLayoutLocalizer()
            DevExpress.XtraNavBar.NavBarLocalizer.Active = New oNavBarLocalizer()
            DevExpress.XtraPivotGrid.Localization.PivotGridLocalizer.Active = New oPivotGridLocalizer()
            DevExpress.XtraReports.Localization.ReportLocalizer.Active = New oReportsLocalizer()
            DevExpress.XtraWizard.Localization.WizardLocalizer.Active = New oWizardLocalizer()
            DevExpress.XtraBars.Docking2010.DocumentManagerLocalizer.Active = New oDocumentManagerLocalizer()
        End Sub

        Private Function Language() As InputLanguage
            Dim result As InputLanguage = InputLanguage.CurrentInputLanguage
            ' The first match wins. For example, if CurrentCulture is "el-GR" and a Greek keyboard
            ' is installed, that keyboard is returned.
            For Each installed As InputLanguage In InputLanguage.InstalledInputLanguages
                If installed.Culture.Name = Threading.Thread.CurrentThread.CurrentCulture.Name Then
                    result = installed
                    Exit For
                End If
            Next
            Return result
        End Function

    End Class
End Namespace
