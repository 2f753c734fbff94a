' On startup the UI culture is set to Greek, the keyboard switches to the installed layout
' matching the current culture, and the skin named by the UI_Theme setting is applied.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("el-GR")
            InputLanguage.CurrentInputLanguage = GetInputLanguage()
            DevExpress.UserSkins.BonusSkins.Register()
            DevExpress.Skins.SkinManager.EnableFormSkins()
            DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(NortaVan.UI.BaseObjects.UIHelper.Settings("UI_Theme"))
        End Sub

        Private Function GetInputLanguage() As InputLanguage
            Dim lang As InputLanguage = InputLanguage.CurrentInputLanguage
            For Each installed As InputLanguage In InputLanguage.InstalledInputLanguages
                ' Compares with CurrentCulture, not the UI culture set on startup; with no
                ' installed match the current layout is returned, so nothing changes.
                If installed.Culture.Name = System.Threading.Thread.CurrentThread.CurrentCulture.Name Then
                    lang = installed
                    Exit For
                End If
            Next
            Return lang
        End Function

    End Class
End Namespace
