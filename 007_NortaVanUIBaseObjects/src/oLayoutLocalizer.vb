' Supplies layout control strings from the XtraLayout resource set, keyed by the LayoutStringId
' name, and returns a fixed error text when reading the resource throws.
Imports DevExpress.XtraLayout.Localization
Imports NortaVan.Core
Public Class oLayoutLocalizer
    Inherits LayoutLocalizer

    Public Overrides Function GetLocalizedString(ByVal id As LayoutStringId) _
        As String
        Dim _output As String = Nothing

        Try
            _output = Resources.DevExpress.XtraLayout.ResourceManager.GetString(id.ToString)
        Catch ex As Exception
            _output = "Σφάλμα !!!!"
        End Try

        Return _output
    End Function

End Class
