' Serves data access strings by looking up each DataAccessStringId name in the DataAccess resource
' set, falling back to a fixed error text when the lookup throws.
Imports DevExpress.DataAccess.Localization
Imports NortaVan.Core
Public Class oDataAccessLocalizer
    Inherits DataAccessLocalizer
    Public Overrides Function GetLocalizedString(id As DataAccessStringId) As String
        Dim _output As String = Nothing

        Try
            _output = Resources.DevExpress.DataAccess.ResourceManager.GetString(id.ToString)
        Catch ex As Exception
            _output = "Σφάλμα !!!!"
        End Try
        Return _output
    End Function
End Class
