' Answers every XtraBars UI string by looking up the BarString id's name in the XtraBars resource
' set; if the lookup throws, a fixed error text is returned instead.
Imports DevExpress.XtraBars.Localization
Imports NortaVan.Core
Public Class oBarLocalizer
    Inherits BarLocalizer

    Public Overrides Function GetLocalizedString(ByVal id As BarString) _
        As String
        Dim _output As String = Nothing

        Try
            _output = Resources.DevExpress.XtraBars.ResourceManager.GetString(id.ToString)
        Catch ex As Exception
            _output = "Σφάλμα !!!!"
        End Try
        Return _output
    End Function

End Class
