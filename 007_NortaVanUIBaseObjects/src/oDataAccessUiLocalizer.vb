' Serves data access UI strings from the DataAccessUI resource set, keyed by the
' DataAccessUIStringId name; an exception during lookup returns a fixed error text.
Imports DevExpress.DataAccess.UI.Localization
Imports NortaVan.Core
Public Class oDataAccessUiLocalizer
    Inherits DataAccessUILocalizer
    Public Overrides Function GetLocalizedString(id As DataAccessUIStringId) As String
        Dim _output As String = Nothing

        Try
            _output = Resources.DevExpress.DataAccessUI.ResourceManager.GetString(id.ToString)
        Catch ex As Exception
            _output = "Σφάλμα !!!!"
        End Try

        Return _output
    End Function
End Class
