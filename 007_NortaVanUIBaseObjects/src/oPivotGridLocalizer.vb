' Serves pivot grid strings from the XtraPivotGrid resource set, keyed by the PivotGridStringId
' name, falling back to a fixed error text when the lookup throws.
Imports DevExpress.XtraPivotGrid.Localization
Imports NortaVan.Core
Public Class oPivotGridLocalizer
    Inherits PivotGridLocalizer

    Public Overrides Function GetLocalizedString(ByVal id As PivotGridStringId) _
        As String
        Dim _output As String = Nothing

        Try
            _output = Resources.DevExpress.XtraPivotGrid.ResourceManager.GetString(id.ToString)
        Catch ex As Exception
            _output = "Σφάλμα !!!!"
        End Try
        Return _output
    End Function

End Class
