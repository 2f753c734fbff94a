' Looks up a display caption for a CategoryTypes value in a resource table of the UI resource
' assembly, keyed by the value's name.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraEditors
Imports UiHelper
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects

Namespace Helpers.RecordEditors
Partial Public Class Receipt
    Inherits NortaVan.UI.BaseObjects.RecordEditorHelper


  Private Function GetTypeCaption(ByVal c As CategoryTypes) As String
    ' The enum name is the fallback caption.
    Dim _result As String = c.ToString
    ' Any exception, such as a missing resource set, is swallowed, so the enum name is returned.
    Try
      Dim _resourcePath As String = String.Format("NortaVan.Core.Resources.{0}", "CategoryTypes")
      Dim _manager As New System.Resources.ResourceManager(_resourcePath, UiHelper.Resources.ResourceAssembly)
      _result = _manager.GetString(c.ToString)

    Catch ex As Exception

    End Try
    Return _result
  End Function


End Class
End Namespace
