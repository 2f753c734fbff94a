' Keeps the caption of an SMS template's text box showing live counts of characters and SMS
' messages. The constructor hooks the memo's EditValueChanging event, and each change rebuilds the
' caption of the layout item that hosts the memo.
Imports DevExpress.XtraLayout
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Services.SmsClient.SmsCost
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model

Namespace Helpers
    <oHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.MessageTemplate))>
    Public Class MessageTemplate
        Inherits RecordEditorHelper

        Private ReadOnly Property Content As NortaVan.UI.BaseObjects.oMemoEdit
            Get
                ' The memo is found by the control name MessageTemplates_Sms.
                Return DirectCast(CType(Editor, oXtraUserControl).LayoutControl.Controls("MessageTemplates_Sms"), NortaVan.UI.BaseObjects.oMemoEdit)
            End Get
        End Property

        Private ReadOnly Property ContentLabel As LayoutControlItem
            Get
                ' The caption's layout item is looked up again on each access through the control
                ' it hosts.
                Return DirectCast(CType(Editor, oXtraUserControl).LayoutControl, LayoutControl).GetItemByControl(Content)
            End Get
        End Property


        Sub New(Editor As oRecordEditor)
            MyBase.New(Editor)
            AddHandler Content.EditValueChanging, AddressOf Content_EditValueChanging
        End Sub

        Private Sub Content_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs)
            ContentLabel.Text = GetContenLabel()
        End Sub


        Private Function GetContenLabel() As String
            ' The character count is the length of the memo's Text, and the SMS count comes from
            ' CalculateSmsLength on the same text.
            Return String.Format("Κείμενο προτύπου SMS ( {0} χαρακτήρες - {1} sms )", CType(Content, DevExpress.XtraEditors.MemoEdit).Text.ToString().Length, CalculateSmsLength(CType(Content, DevExpress.XtraEditors.MemoEdit).Text))
        End Function

    End Class
End Namespace
