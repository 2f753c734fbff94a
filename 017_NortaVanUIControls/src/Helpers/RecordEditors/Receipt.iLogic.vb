' Renders a checked combo's stored list of color keys as readable descriptions, and tests whether
' an incoming row's carpet has a given service. Both are private helpers of the receipt editor.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.Controls.Base

Namespace Helpers.RecordEditors
    Partial Public Class Receipt
        Inherits RecordEditorHelper

        Private Sub Colors_CustomDisplayText(sender As Object, e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs)
            ' A null or whitespace-only value gets the fixed "unknown" text and skips the lookup.
            If Object.Equals(e.Value, Nothing) OrElse e.Value.ToString().Trim().Length = 0 Then
                e.DisplayText = "Αγνωστο"
            ElseIf TypeOf sender Is RepositoryItemCheckedComboBoxEdit Then
                Dim oEdit = DirectCast(sender, RepositoryItemCheckedComboBoxEdit)
                Dim oText As String = Nothing
                If TypeOf oEdit.DataSource Is XPCollection Then
                    Dim oColors = DirectCast(oEdit.DataSource, XPCollection)

                    ' The value is a comma-separated list of GUID keys. Each part must parse as a
                    ' Guid, and keys missing from the collection are skipped.
                    For Each tGuid In CStr(e.Value).Split(","c)
                        Dim oColor = oColors.Lookup(New Guid(tGuid.Trim()))
                        If Not oColor Is Nothing Then
                            If oText Is Nothing Then
                                oText = oColor.GetMemberValue("DESCRIPTION")
                            Else
                                ' Descriptions are joined in list order, e.g. two found colors
                                ' give "Red, Blue".
                                oText = String.Format("{0}, {1}", oText, oColor.GetMemberValue("DESCRIPTION"))
                            End If
                        End If
                    Next
                End If

                If Not oText Is Nothing Then
                    e.DisplayText = oText
                Else
                    ' Shown when no key matched or the data source is not an XPCollection.
                    e.DisplayText = "(Καμμία)"
                End If
            Else

            End If

        End Sub

        Private Function GetTask(Row As Incoming, Service As Guid) As Boolean
            Dim result As Boolean = False

            ' A row without a carpet yields False.
            If Not Object.Equals(Row.Carpet, Nothing) Then

                ' True only when exactly one carpet detail uses this service; zero or several
                ' matches give False.
                result = (Row.Carpet.CarpetDetails.Where(Function(t) t.Service.Oid = Service).Select(Function(t) t).Count = 1)

            End If

            Return result
        End Function

    End Class
End Namespace
