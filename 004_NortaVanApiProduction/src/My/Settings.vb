Namespace My

    Partial Public NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's settings file provider writes a setting that was read but not changed as an empty
        ''' value, which the next start cannot read (UI_FontSize, DB_Online…). Setting each loaded
        ''' value again has it written as it is.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                Me(value.Name) = value.PropertyValue
            Next
        End Sub

    End Class
End Namespace
