' Localizes grid strings by looking up each GridStringId name in the XtraGrid resource set,
' substituting a fixed error text if the lookup throws.
Imports DevExpress.XtraGrid.Localization
Imports NortaVan.Core
Public Class oGridLocalizer
    Inherits GridLocalizer

    Public Overrides Function GetLocalizedString(ByVal id As GridStringId) _
        As String
        Dim _output As String = Nothing

        Try
            _output = Resources.DevExpress.XtraGrid.ResourceManager.GetString(id.ToString)
        Catch ex As Exception
            _output = "Σφάλμα !!!!"
        End Try
        Return _output
    End Function

End Class
