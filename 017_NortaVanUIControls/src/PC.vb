' When the PC record being edited describes the machine the program runs on, edits to its font
' size and font name change the application's default font. They also notify the look-and-feel and
' save the value to UiHelper.Settings. The constructor wires both handlers to controls found by
' layout name and locks the description field that every handler compares against the computer
' name.
Imports System
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.TileControl
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.LookAndFeel
Namespace Helpers
<NortaVan.Core.General.oHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.PC))>
Public Class PC
    Inherits NortaVan.UI.BaseObjects.RecordEditorHelper

    ''' <summary>
    ''' Looked up by name in the layout; a missing control yields Nothing.
    ''' </summary>
    Private ReadOnly Property Devices_UI_FontSize As oTrackBar
        Get
            Return Editor.LayoutControl.Controls("PCs_UI_FontSize")
        End Get
    End Property

    Private ReadOnly Property Devices_UI_FontName As oFontEdit
        Get
            Return Editor.LayoutControl.Controls("PCs_UI_FontName")
        End Get
    End Property

    Public Sub New(Editor As oRecordEditor)
        MyBase.New(Editor)

        ' The named controls must already exist in the layout when the helper is created, or
        ' attaching these handlers fails.
        AddHandler Devices_UI_FontSize.EditValueChanged, AddressOf FontSize_EditValueChanged
        AddHandler Devices_UI_FontName.EditValueChanged, AddressOf FontName_EditValueChanged

        ' Every handler compares DESCRIPTION with the computer name, so the field is made
        ' read-only and removed from the tab order.
        Dim cStockName As oTextEdit = Editor.LayoutControl.Controls("PCs_DESCRIPTION")
        cStockName.TabStop = False
        cStockName.ReadOnly = True
        cStockName = Nothing

    End Sub

    Private Sub FontSize_EditValueChanged(sender As Object, e As EventArgs)

        ' For another PC's record, the running application's font and settings stay unchanged.
        If ((CType(Editor.Datasource, NortaVan.Data.PersistentObjects.Model.PC)).DESCRIPTION = My.Computer.Name) Then

            'Fix Sender Event Problem By only using it 
            If (CType(sender, oTrackBar)).IsEditorActive = True Then
                Try

                    ' The current default font is kept so its family can be reused when the record
                    ' has no font name.
                    Dim fDefault As Font = AppearanceObject.DefaultFont
                    Dim nNewVal As String = (CType(Editor.Datasource, NortaVan.Data.PersistentObjects.Model.PC)).UI_FontName

                    ' With a track bar value of 12 and a font name stored on the record, the
                    ' default becomes that font at 12 points. With no name, the previous default's
                    ' family is used at 12.
                    If Not Equals(nNewVal, Nothing) Then
                        AppearanceObject.DefaultFont = New Font(nNewVal, CSng(sender.EditValue))
                    Else
                        AppearanceObject.DefaultFont = New Font(fDefault.FontFamily, CSng(sender.EditValue))
                    End If

                    ' Raised after DefaultFont is replaced, so listening controls are notified of
                    ' the new font.
                    LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
                    ' The size is written under UI_FontSize and saved at once.
                    UiHelper.Settings("UI_FontSize") = CSng(sender.EditValue)
                    UiHelper.Settings.Save()

                Catch ex As Exception
                    UiHelper.ShowMessageBox("Ρυθμίσεις τερματικού", ex.Message)
                End Try

            End If
        End If
    End Sub

    Private Sub FontName_EditValueChanged(sender As Object, e As EventArgs)

        If ((CType(Editor.Datasource, NortaVan.Data.PersistentObjects.Model.PC)).DESCRIPTION = My.Computer.Name) Then
            ' Only changes made while the font edit is active continue.
            If Not (CType(sender, oFontEdit)).IsEditorActive Then
                Exit Sub
            End If
            Try
                Dim fDefault As Font = AppearanceObject.DefaultFont
                Dim nNewVal As String = (CType(Editor.Datasource, NortaVan.Data.PersistentObjects.Model.PC)).UI_FontName

                If Not Equals(nNewVal, Nothing) Then
                    AppearanceObject.DefaultFont = New Font(nNewVal, CSng(sender.EditValue))
                Else
                    AppearanceObject.DefaultFont = New Font(fDefault.FontFamily, CSng(sender.EditValue))
                End If

                LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
                ' The font edit's value is stored as a string under UI_FontName and saved
                ' immediately.
                UiHelper.Settings(("UI_FontName")) = CStr(sender.EditValue)
                UiHelper.Settings.Save()
            Catch ex As Exception
                UiHelper.ShowMessageBox("Ρυθμίσεις τερματικού", ex.Message)
            End Try

        End If
    End Sub

    Private Sub TileSize_EditValueChanged(sender As Object, e As EventArgs)
        If ((CType(Editor.Datasource, NortaVan.Data.PersistentObjects.Model.Device)).DESCRIPTION = My.Computer.Name) Then

            'Fix Sender Event Problem By only using it 
            If (CType(sender, oTrackBar)).IsEditorActive = False Then
                ' Only an active track bar editor gets past this point.
                Exit Sub
            Else
                Try


                Catch ex As Exception
                    UiHelper.ShowMessageBox("Ρυθμίσεις τερματικού", ex.Message)
                End Try

            End If
        End If

    End Sub

End Class
End Namespace
