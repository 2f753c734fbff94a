' Localizes document manager captions by fetching the DocumentManagerStringId name from the
' DocumentManagerLocalizer resource set; any exception while reading replaces the text with a
' fixed error string.
Imports DevExpress.Dialogs.Core.Localization
Imports NortaVan.Core
Imports DevExpress.XtraBars.Docking2010
Public Class oDocumentManagerLocalizer
    Inherits DocumentManagerLocalizer
    Public Overrides Function GetLocalizedString(id As DocumentManagerStringId) As String
        Dim _output As String = Nothing
        Try
            _output = Resources.DevExpress.DocumentManagerLocalizer.ResourceManager.GetString(id.ToString)
        Catch ex As Exception
            _output = "Σφάλμα !!!!"
        End Try
        Return _output
    End Function
End Class
