' Configures the flyout editor for SMS message records. On construction it locks the customer,
' status, campaign and message-id controls, and lets account, phones and content be edited only
' while the record is still unsaved. The editor controls are reached through read-only properties
' that look each one up by name in the editor's layout control on every access. The phone
' checklist is rebuilt from the message's customer, and the content caption shows a character
' count that is refreshed on key presses. A bindings handler narrows the customer lookup to the
' message's own customer and then rebuilds the phone list.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.BaseObjects.Model
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.DXErrorProvider
Imports NortaVan.Data.Tables
Imports NortaVan.Utils.Tracking
Imports NortaVan.Utils.MyData
Imports NortaVan.Utils.MyData.Base
Imports NortaVan.Utils.ExtensionMethods
Imports DevExpress.XtraLayout

Namespace Helpers.FlyoutHelpers
    <oHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.SmsMessage))>
    Public Class SmsMessage
        Inherits FlyoutRecordEditorHelper
        Public Sub New(ByVal Editor As oBaseRecordEditor)
            MyBase.New(Editor)
            Contact.Enabled = False
            Status.Enabled = False
            Campaing.Enabled = False
            MessageID.Enabled = False
            ' IsNew is read again for each line. For a saved record, Account, Phones and Content
            ' end up disabled and read-only; for an unsaved one they are enabled and writable.
            Account.Enabled = IsNew
            Account.ReadOnly = Not IsNew
            Phones.Enabled = IsNew
            Phones.ReadOnly = Not IsNew
            Content.Enabled = IsNew
            Content.ReadOnly = Not IsNew
            ' Sets the caption from the current content length before any key is pressed.
            ContentLabel.Text = GetContenLabel()

            ' The handler is attached by hand because Content is a looked-up property, not a
            ' WithEvents field.
            AddHandler Content.KeyDown, AddressOf Content_KeyDown
            ' Needs Editor.datasource to be an SmsMessage that has a Customer, because InitPhones
            ' reads from it.
            InitPhones()
        End Sub
        Private WithEvents eee As oMemoEdit
        Private Function GetContenLabel() As String
            ' Puts the length of the memo's text into the placeholder. For example, 25 characters
            ' of content give a caption containing 25.
            Return String.Format("Μήνυμα ( {0} χαρακτήρες )", CType(Content, MemoEdit).Text.ToString.Length)
        End Function
        Private Sub oBaseRecordEditor_OnBindingsApplied()
            ' Treats the lookup's DataSource as an XPCollection, so setting Criteria and reloading
            ' narrows what the lookup offers.
            Dim xp As XPCollection = CType(CType(Contact, GridLookUpEdit).Properties, RepositoryItemLookUpEditBase).DataSource
            If Not Equals(Editor.datasource, Nothing) Then
                ' Compares OID with the text of the customer's Guid, so the lookup holds at most
                ' that one customer.
                xp.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("OID='{0}'", CType(CType(Editor.datasource, NortaVan.Data.PersistentObjects.Model.SmsMessage).Customer, Data.BaseObjects.Model.GuidBase).OID.ToString))
            Else
                xp.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("OID='{0}'", Guid.Empty.ToString))
            End If
            ' Re-queries the collection so that the new criteria take effect.
            xp.Reload()
            InitPhones()
        End Sub
        Private Sub InitPhones()
            Dim message As NortaVan.Data.PersistentObjects.Model.SmsMessage = CType(Editor.datasource, NortaVan.Data.PersistentObjects.Model.SmsMessage)
            Dim propertyNames() As String = {"HomePhone", "WorkPhone", "MobilePhone", "OtherPhone"}
            With Phones.Properties
                ' Clears binding members and old items first, so repeated calls start from an
                ' empty list and do not pile up entries.
                .DataSource = Nothing
                .ValueMember = Nothing
                .DisplayMember = Nothing
                .Items.Clear()
            End With

            ' Each name is read with GetMemberValue, so it must match a Customer member exactly.
            For Each name As String In propertyNames
                Dim value As Object = message.Customer.GetMemberValue(name)
                If Not Equals(value, Nothing) Then
                    ' Only values of exactly 10 characters that start with "69" are offered. A
                    ' 10-character value starting 69 is added; an 11-character value, or one
                    ' starting 21, is skipped.
                    If value.ToString.Length = 10 AndAlso value.ToString.StartsWith("69") Then
                        Dim item As New DevExpress.XtraEditors.Controls.CheckedListBoxItem
                        With item
                            .Value = value
                            .Description = value
                            ' Qualifying numbers start checked, so all of them are selected by
                            ' default.
                            .CheckState = CheckState.Checked
                            Phones.Properties.Items.Add(item)
                        End With
                    End If
                    ' Makes the edit value follow whichever items are checked.
                    Phones.Properties.SynchronizeEditValueWithCheckedItems = True
                End If
            Next
        End Sub

        Private Sub Content_KeyDown(sender As Object, e As KeyEventArgs)
            ContentLabel.Text = GetContenLabel()
        End Sub


        Private ReadOnly Property IsNew As Boolean
            Get
                ' Asks the message's own XPO Session whether the datasource has not yet been
                ' saved.
                Return CType(Editor.datasource, NortaVan.Data.PersistentObjects.Model.SmsMessage).Session.IsNewObject(Editor.datasource)
            End Get
        End Property
        ''' <summary>
        ''' Contact and Customer both resolve the same control, "Messages_Customer".
        ''' </summary>
        Private ReadOnly Property Contact As oGridLookupEdit
            Get
                Return CType(Editor.LayoutControl.Controls.Item("Messages_Customer"), oGridLookupEdit)
            End Get
        End Property
        Private ReadOnly Property Phones As oCheckedComboBoxEdit
            Get
                Return CType(Editor.LayoutControl.Controls.Item("SmsMessages_Phone"), NortaVan.UI.BaseObjects.oCheckedComboBoxEdit)
            End Get
        End Property
        Private ReadOnly Property Status As oImageComboBoxEdit
            Get
                Return CType(Editor.LayoutControl.Controls.Item("SmsMessages_Status"), NortaVan.UI.BaseObjects.oImageComboBoxEdit)
            End Get
        End Property
        Private ReadOnly Property Account As oGridLookupEdit
            Get
                Return CType(Editor.LayoutControl.Controls.Item("SmsMessages_Account"), oGridLookupEdit)
            End Get
        End Property
        Private ReadOnly Property Campaing As oGridLookupEdit
            Get
                Return CType(Editor.LayoutControl.Controls.Item("Messages_Campain"), oGridLookupEdit)
            End Get
        End Property
        Private ReadOnly Property Customer As oGridLookupEdit
            Get
                Return CType(Editor.LayoutControl.Controls.Item("Messages_Customer"), oGridLookupEdit)
            End Get
        End Property
        Private ReadOnly Property Content As oMemoEdit
            Get
                Return CType(Editor.LayoutControl.Controls.Item("SmsMessages_Content"), oMemoEdit)
            End Get
        End Property
        Private ReadOnly Property ContentLabel As LayoutControlItem
            Get
                ' The layout item hosting Content; its Text is the caption that GetContenLabel
                ' fills.
                Return CType(Editor.LayoutControl, LayoutControl).GetItemByControl(Content)
            End Get
        End Property

        Private ReadOnly Property MessageID As oTextEdit
            Get
                Return CType(Editor.LayoutControl.Controls.Item("SmsMessages_MessageID"), oTextEdit)
            End Get
        End Property

    End Class
End Namespace
