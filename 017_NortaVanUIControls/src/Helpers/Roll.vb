' Sets a five-digit, zero-padded numeric mask on the roll start and end text editors of the Roll
' record editor. Each editor is found by its layout ControlName, and one that is missing is
' skipped without error. UseMaskAsDisplayFormat keeps the padding when the field is not being
' edited, so a value of 42 shows as 00042 in both cases.
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.UI.Controls.Helpers

Namespace Helpers

    <oHelperInfos(GetType(Model.Roll))>
    Public Class Roll
        Inherits BaseObjects.RecordEditorHelper

        Public Sub New(ByVal Editor As BaseObjects.oRecordEditor)
            MyBase.New(Editor)

            ' Finds the first LayoutControlItem whose control is an oTextEdit named Rolls_Starts;
            ' it is Nothing if absent.
            Dim txt1 As BaseObjects.oTextEdit = CType(Editor.LayoutControl.Items.Where(Function(o) TypeOf o Is DevExpress.XtraLayout.LayoutControlItem AndAlso TypeOf CType(o, DevExpress.XtraLayout.LayoutControlItem).Control Is BaseObjects.oTextEdit AndAlso CType(o, DevExpress.XtraLayout.LayoutControlItem).ControlName = "Rolls_Starts").Select(Function(o) CType(o, DevExpress.XtraLayout.LayoutControlItem).Control).FirstOrDefault(), BaseObjects.oTextEdit)
            ' Same lookup for Rolls_Ends.
            Dim txt2 As BaseObjects.oTextEdit = CType(Editor.LayoutControl.Items.Where(Function(o) TypeOf o Is DevExpress.XtraLayout.LayoutControlItem AndAlso TypeOf CType(o, DevExpress.XtraLayout.LayoutControlItem).Control Is BaseObjects.oTextEdit AndAlso CType(o, DevExpress.XtraLayout.LayoutControlItem).ControlName = "Rolls_Ends").Select(Function(o) CType(o, DevExpress.XtraLayout.LayoutControlItem).Control).FirstOrDefault(), BaseObjects.oTextEdit)

            If Not Equals(txt1, Nothing) Then
                With txt1
                    With .Properties.Mask
                        .MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                        .UseMaskAsDisplayFormat = True
                        ' Each 0 is a required digit placeholder, so shorter numbers are padded
                        ' with leading zeros up to five digits.
                        .EditMask = "00000"
                    End With
                End With
            End If

            If Not Equals(txt2, Nothing) Then
                With txt2
                    With .Properties.Mask
                        .MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                        .UseMaskAsDisplayFormat = True
                        .EditMask = "00000"
                    End With
                End With
            End If

        End Sub

    End Class

End Namespace
