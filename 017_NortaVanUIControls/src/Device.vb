' Tagged by oHelperInfos with the Device model type, this RecordEditorHelper subclass passes the
' editor on to its base class. Its tile-size handler acts only on the record whose DESCRIPTION
' matches the local machine, and only for changes made while the track bar is being edited.
Imports System
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils

Namespace Helpers
<NortaVan.Core.General.oHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.Device))>
Public Class Device
    Inherits NortaVan.UI.BaseObjects.RecordEditorHelper

    Public Sub New(Editor As oRecordEditor)
        MyBase.New(Editor)
    End Sub


    Private Sub TileSize_EditValueChanged(sender As Object, e As EventArgs)
        ' The record's DESCRIPTION is compared with the local computer name, so editing another
        ' terminal's record never reaches the Try block.
        If ((CType(Editor.Datasource, NortaVan.Data.PersistentObjects.Model.Device)).DESCRIPTION = My.Computer.Name) Then

            'Fix Sender Event Problem By only using it 
            If (CType(sender, oTrackBar)).IsEditorActive = False Then
                ' Changes raised while the track bar's editor is inactive leave here.
                Exit Sub
            Else
                Try

                Catch ex As Exception
                    ' Exceptions are shown in a message box rather than escaping the event
                    ' handler.
                    UiHelper.ShowMessageBox("Ρυθμίσεις τερματικού", ex.Message)
                End Try
            End If
        End If

    End Sub


End Class
End Namespace
