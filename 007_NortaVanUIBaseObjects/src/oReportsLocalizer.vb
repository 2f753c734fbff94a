' Localizes report designer strings from the XtraReports resource set, keyed by the ReportStringId
' name; if the lookup throws, the id's own name is shown instead of an error text.
Imports DevExpress.XtraReports.Localization
Imports NortaVan.Core
Public Class oReportsLocalizer
    Inherits DevExpress.XtraReports.Localization.ReportLocalizer

    Public Overrides Function GetLocalizedString(ByVal id As ReportStringId) _
        As String
        Dim _output As String = Nothing

        Try
            _output = Resources.DevExpress.XtraReports.ResourceManager.GetString(id.ToString)
        Catch ex As Exception
            _output = id.ToString
        End Try


        Return _output
    End Function

End Class
