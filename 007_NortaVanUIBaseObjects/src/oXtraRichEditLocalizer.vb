' Supplies rich-edit UI strings from a resource manager keyed by the id's name; any lookup
' exception yields a fixed error text instead.
Imports DevExpress.XtraRichEdit.Localization
Imports NortaVan.Core.Resources.DevExpress

Public Class oXtraRichEditLocalizer
  Inherits XtraRichEditLocalizer

  Public Overrides Function GetLocalizedString(ByVal id As XtraRichEditStringId) As String
    Dim s As String = Nothing
    Try
      s = DataAccessUI.ResourceManager.GetString(id.ToString)
    Catch ex As Exception
      s = "Σφάλμα !!!!"
    End Try

    Return s
  End Function
End Class
