Imports DevExpress.XtraWizard.Localization
Imports NortaVan.Core
''' <summary>
''' Localizes wizard strings by using each WizardStringId name as the key into the XtraWizard
''' resource set, returning a fixed error text if the lookup throws.
''' </summary>
Public Class oWizardLocalizer
    Inherits WizardLocalizer
    Public Overrides Function GetLocalizedString(id As WizardStringId) As String
        Dim _output As String = Nothing

        Try
            _output = Resources.DevExpress.XtraWizard.ResourceManager.GetString(id.ToString)
        Catch ex As Exception
            _output = "Σφάλμα !!!!"
        End Try
        Return _output
    End Function

End Class
