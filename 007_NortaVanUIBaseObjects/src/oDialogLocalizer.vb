' Localizes dialog strings by using each DialogsStringId name as the key into the XtraDialog
' resource set, returning a fixed error text if the lookup throws.
Imports DevExpress.Dialogs.Core.Localization
Imports NortaVan.Core
Public Class oDialogLocalizer
    Inherits DialogsLocalizer

    Public Overrides Function GetLocalizedString(ByVal id As DialogsStringId) _
        As String
        Dim _output As String = Nothing

        Try
            _output = Resources.DevExpress.XtraDialog.ResourceManager.GetString(id.ToString)
        Catch ex As Exception
            _output = "Σφάλμα !!!!"
        End Try


        Return _output
    End Function

End Class
