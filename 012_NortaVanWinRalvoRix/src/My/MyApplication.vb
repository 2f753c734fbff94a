' At startup, sets the thread's UI culture to Greek, switches keyboard input to an installed
' layout matching the current culture, and applies the DevExpress skin and default font named in
' user settings.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("el-GR")
            ' Matching uses CurrentCulture, which the line above leaves unchanged.
            InputLanguage.CurrentInputLanguage = GetInputLanguage()
            DevExpress.UserSkins.BonusSkins.Register()
            DevExpress.Skins.SkinManager.EnableFormSkins()
            ' Bonus skins are registered first so a bonus skin named in settings can be applied.
            DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(My.Settings.UI_Theme)
            DevExpress.Utils.AppearanceObject.DefaultFont = New Font(My.Settings.UI_FontName, CSng(My.Settings.UI_FontSize))
        End Sub

        Private Function GetInputLanguage() As InputLanguage
            ' Keeps the active layout when no installed one matches.
            Dim lang As InputLanguage = InputLanguage.CurrentInputLanguage
            For Each installed As InputLanguage In InputLanguage.InstalledInputLanguages
                If installed.Culture.Name = System.Threading.Thread.CurrentThread.CurrentCulture.Name Then
                    lang = installed
                    Exit For
                End If
            Next
            Return lang
        End Function

    End Class
End Namespace
