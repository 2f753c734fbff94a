' Localizes navigation bar strings by looking up each NavBarStringId name in the XtraLayout
' resource set, with a fixed error text if the lookup throws.
Imports DevExpress.XtraNavBar
Imports NortaVan.Core
Public Class oNavBarLocalizer
    Inherits NavBarLocalizer

    Public Overrides Function GetLocalizedString(ByVal id As NavBarStringId) _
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
