' Copies income classification data onto a Service record when the user picks an item in the
' Services_Item lookup. The constructor subscribes to the lookup's EditValueChanging event. The
' handler copies three classification fields from the chosen item to the bound service. It then
' refreshes the currency manager so the bound editors show the new values.
Imports System.ComponentModel
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.UI.BaseObjects

Namespace Helpers

    <oHelperInfos(GetType(Model.Service))>
    Public Class Service
        Inherits RecordEditorHelper

        Public Sub New(ByVal Editor As oRecordEditor)
            MyBase.New(Editor)

            AddHandler Services_Item.EditValueChanging, AddressOf Item_EditValueChanging

        End Sub

        Private ReadOnly Property Services_Item As oGridLookupEdit
            Get
                ' Looks the lookup up by control name in the layout's Controls collection on every
                ' access.
                Return CType(Editor.LayoutControl.Controls.Item("Services_Item"), oGridLookupEdit)
            End Get
        End Property

        Public Sub Item_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs)

            ' Limits copying to changes made while the user is actively editing this lookup, so
            ' values set by binding or code do not overwrite the classification.
            If CType(sender, oGridLookupEdit).Focused AndAlso CType(sender, oGridLookupEdit).IsEditorActive Then

                ' Clearing the lookup, or choosing an item with a default OID, leaves the
                ' service's classification unchanged.
                If Not Equals(e.NewValue, Nothing) AndAlso CType(e.NewValue, Model.Item).OID <> Nothing Then
                    With CType(Editor.Datasource, Model.Service)
                        .incomeClassification = CType(e.NewValue, Model.Item).incomeClassification
                        .incomeClassificationCode = CType(e.NewValue, Model.Item).incomeClassificationCode
                        .incomeClassificationCode1 = CType(e.NewValue, Model.Item).incomeClassificationCode1
                    End With
                    ' The fields were set on the data object directly, so the bound controls only
                    ' show them after this refresh.
                    Editor.CurrencyManager.Refresh()
                End If
            End If

        End Sub
    End Class

End Namespace
