' Provides editor control strings by looking up each StringId name in the XtraEditors resource
' set, with a fixed error text when the lookup throws.
Imports DevExpress.XtraEditors.Controls
Imports NortaVan.Core
Public Class oEditorsLocalizer
    Inherits Localizer

    Public Overrides Function GetLocalizedString(ByVal id As StringId) _
        As String
        Dim _output As String = Nothing

        Try
            _output = Resources.DevExpress.XtraEditors.ResourceManager.GetString(id.ToString)
        Catch ex As Exception
            _output = "Σφάλμα !!!!"
        End Try
        Return _output
    End Function

End Class
