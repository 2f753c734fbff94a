' Drives the record editor for an outgoing SMS/Viber message. Constructing it disables a few
' lookup fields and subscribes to edit, context-menu and OnBindingsApplied events. After each
' binding, editability follows whether the record is still unsaved in its session, both content
' captions are recomputed and the phone picker is rebuilt from the customer's numbers. The two
' memo editors also get a "Templates" submenu listing stored message templates. Each menu item
' carries its template text in Tag, and clicking it copies that text into the memo and refreshes
' the caption.
Imports DevExpress.XtraEditors.Controls
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports rEditor = NortaVan.UI.BaseObjects.oRecordEditor
Imports cEditor = NortaVan.UI.BaseObjects.oCheckedComboBoxEdit
Imports sEditor = NortaVan.UI.BaseObjects.oImageComboBoxEdit


Namespace Helpers

    ''' <summary>
    ''' The attribute ties this helper to the SmsMessage model type.
    ''' </summary>
    <oHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.SmsMessage))>
    Public Class SmsMessage

        Inherits RecordEditorHelper

        ''' <summary>
        ''' Each control property looks up its control by name on every access, so these names must
        ''' match the layout's controls.
        ''' </summary>
        Private ReadOnly Property Channel As oImageComboBoxEdit
            Get
                Return Editor.LayoutControl.Controls("SmsMessages_Channel")
            End Get
        End Property

        Private ReadOnly Property Contact As oGridLookupEdit
            Get
                Return Editor.LayoutControl.Controls("Messages_Customer")
            End Get
        End Property


        Private ReadOnly Property Phones As oCheckedComboBoxEdit
            Get
                Return Editor.LayoutControl.Controls("SmsMessages_Phone")
            End Get
        End Property

        Private ReadOnly Property Status As oImageComboBoxEdit
            Get
                Return Editor.LayoutControl.Controls("SmsMessages_Status")
            End Get
        End Property

        Private ReadOnly Property Account As oGridLookupEdit
            Get
                Return Editor.LayoutControl.Controls("SmsMessages_Account")
            End Get
        End Property

        Private ReadOnly Property Campaing As oGridLookupEdit
            Get
                Return Editor.LayoutControl.Controls("Messages_Campain")
            End Get
        End Property

        Private ReadOnly Property Customer As oGridLookupEdit
            Get
                Return Editor.LayoutControl.Controls("Messages_Customer")
            End Get
        End Property


        Private ReadOnly Property Content As oMemoEdit
            Get
                Return Editor.LayoutControl.Controls("SmsMessages_Content")
            End Get
        End Property


        Private ReadOnly Property vContent As oMemoEdit
            Get
                Return Editor.LayoutControl.Controls("SmsMessages_vContent")
            End Get
        End Property

        Private ReadOnly Property Sender As oTextEdit
            Get
                Return Editor.LayoutControl.Controls("SmsMessages_Sender")
            End Get
        End Property

        ''' <summary>
        ''' Resolves the layout item hosting Content; its Text acts as the caption, which
        ''' GetContenLabel keeps updated with counts.
        ''' </summary>
        Private ReadOnly Property ContentLabel As DevExpress.XtraLayout.LayoutControlItem
            Get
                Dim f As DevExpress.XtraLayout.LayoutControlItem = Editor.LayoutControl.GetItemByControl(Content)
                Return f
            End Get

        End Property

        Private ReadOnly Property vContentLabel As DevExpress.XtraLayout.LayoutControlItem
            Get
                Dim f As DevExpress.XtraLayout.LayoutControlItem = Editor.LayoutControl.GetItemByControl(vContent)
                Return f
            End Get

        End Property

        ''' <summary>
        ''' These four fields are disabled whatever the record's state, while the read-only
        ''' switching happens later in oBaseRecordEditor_OnBindingsApplied.
        ''' </summary>
        Public Sub New(Editor As oRecordEditor)
            MyBase.New(Editor)
            Contact.Enabled = False
            Status.Enabled = False
            Campaing.Enabled = False
            MessageID.Enabled = False
            ' Captions are recomputed on every edit, so the counts track typing.
            AddHandler Content.EditValueChanging, AddressOf Content_EditValueChanging
            AddHandler vContent.EditValueChanging, AddressOf vContent_EditValueChanging


            AddHandler CType(Content.Properties, DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit).BeforeShowMenu, AddressOf Content_Properties_BeforeShowMenu
            AddHandler CType(vContent.Properties, DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit).BeforeShowMenu, AddressOf vContent_Properties_BeforeShowMenu

            ' Work that reads Datasource waits for this event, after the editor has bound its
            ' record.
            AddHandler Me.Editor.OnBindingsApplied, AddressOf oBaseRecordEditor_OnBindingsApplied

        End Sub

        Private Sub vContent_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs)
            vContentLabel.Text = GetvContenLabel()

        End Sub


        Private Sub Content_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs)

            ContentLabel.Text = GetContenLabel()

        End Sub

        Private Function GetContenLabel() As String

            ' The first number is the raw character count; the second is whatever
            ' SmsCost.CalculateSmsLength reports for the same text.
            Dim s As String = String.Format("Μήνυμα sms ( {0} χαρακτήρες - {1} sms )", Content.Text.ToString.Length, NortaVan.Services.SmsClient.SmsCost.CalculateSmsLength(Content.Text))
            Return s
        End Function

        Private Function GetvContenLabel() As String

            Dim s As String = String.Format("Μήνυμα viber ( {0} χαρακτήρες )", vContent.Text.ToString.Length)
            Return s
        End Function


        ''' <summary>
        ''' Asks the record's own session whether it is still unsaved; Datasource must be an
        ''' SmsMessage with a session.
        ''' </summary>
        Private ReadOnly Property IsNew As Boolean
            Get
                Dim oTest As NortaVan.Data.PersistentObjects.Model.SmsMessage = Editor.Datasource
                Return oTest.Session.IsNewObject(Editor.Datasource)
            End Get
        End Property

        Private Sub oBaseRecordEditor_OnBindingsApplied()
            ' Channel, account, phones and both contents stay editable only while the record is
            ' new, and become read-only once it is saved.
            Channel.ReadOnly = Not IsNew
            Account.ReadOnly = Not IsNew
            Phones.ReadOnly = Not IsNew
            Content.ReadOnly = Not IsNew
            ContentLabel.Text = GetContenLabel()

            vContent.ReadOnly = Not IsNew
            vContentLabel.Text = GetvContenLabel()

            ' Runs after the read-only switches, so the phone list is refilled on every binding.
            InitPhones()

        End Sub

        Private Sub InitPhones()

            Dim oSMSMessage As NortaVan.Data.PersistentObjects.Model.SmsMessage = Editor.Datasource

            Dim fields() As String = {"HomePhone", "WorkPhone", "MobilePhone", "OtherPhone", "ExtraPhone1", "ExtraPhone2"}

            'clean phones
            With Phones.Properties
                ' Dropping data source and members makes the picker show only the Items built
                ' below, and clearing Items keeps numbers from a previously bound record from
                ' staying behind.
                .DataSource = Nothing
                .ValueMember = Nothing
                .DisplayMember = Nothing
                .Items.Clear()
            End With

            ' Each field is read by name from Customer via GetMemberValue, which assumes the
            ' message has a customer.
            For Each f As String In fields

                Dim phone = oSMSMessage.Customer.GetMemberValue(f)
                If Not Object.Equals(phone, Nothing) Then

                    ' For example, "6912345678" is kept, while "2101234567" (wrong prefix) and
                    ' "691234567" (nine characters) are skipped.
                    If phone.ToString.Length = 10 AndAlso phone.ToString.StartsWith("69") Then

                        Dim Item As New CheckedListBoxItem
                        Item.Value = phone
                        Item.Description = phone

                        With Item

                            ' Every accepted number starts checked, so by default all of the
                            ' customer's matching numbers are selected.
                            .CheckState = CheckState.Checked
                        End With


                        Phones.Properties.Items.Add(Item)

                    End If
                End If
            Next

            ' Commits pending binding edits on the page's datasource after the picker has been
            ' refilled.
            Editor.BindingContext(Editor.EditorPage.Datasource).EndCurrentEdit()

        End Sub

        Private Sub ContentLabel_DoubleClick(sender As Object, e As EventArgs)

        End Sub

        Private Sub Content_ContextMenuChanged(sender As Object, e As EventArgs)

        End Sub

        Private Sub Content_ContextMenuStripChanged(sender As Object, e As EventArgs)

        End Sub


        ''' <summary>
        ''' A read-only memo gets no template menu. Finding the submenu by its "Templates" tag lets
        ''' later openings reuse it and clear its children instead of inserting a duplicate.
        ''' </summary>
        Private Sub Content_Properties_BeforeShowMenu(sender As Object, e As DevExpress.XtraEditors.Controls.BeforeShowMenuEventArgs)

            If Not CType(sender, oMemoEdit).ReadOnly Then
                Dim rootMenu As DevExpress.Utils.Menu.DXSubMenuItem = e.Menu.Items.Where(Function(i) TypeOf (i.Tag) Is String AndAlso i.Tag = "Templates").FirstOrDefault

                If Object.Equals(rootMenu, Nothing) Then
                    rootMenu = New DevExpress.Utils.Menu.DXSubMenuItem
                    With rootMenu
                        .Caption = "Πρότυπα"
                        .BeginGroup = True
                        .Tag = "Templates"
                    End With
                    ' The submenu goes to the top, and the item pushed down to index 1 is given a
                    ' group separator.
                    CType(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items.Insert(0, rootMenu)
                    CType(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items(1).BeginGroup = True
                Else
                    rootMenu.Items.Clear()
                End If

                ' Templates are queried through the record's own unit of work.
                Dim uow As NortaVan.Data.BaseObjects.oUnitOfWork = Editor.Datasource.Session

                ' Only templates whose Query has the empty Guid as OID are listed.
                For Each Template As NortaVan.Data.PersistentObjects.Model.MessageTemplate In New DevExpress.Xpo.XPQuery(Of Data.PersistentObjects.Model.MessageTemplate)(uow).Where(Function(t) t.Query.OID = System.Guid.Empty).ToList
                    Dim TemplateItem As New DevExpress.Utils.Menu.DXMenuItem
                    With TemplateItem
                        .Caption = Template.DESCRIPTION
                        ' Tag holds the template's SMS text, which TemplateItem_Click copies into
                        ' Content.
                        .Tag = Template.Sms
                        AddHandler .Click, AddressOf TemplateItem_Click

                    End With
                    rootMenu.Items.Add(TemplateItem)

                Next

            End If

        End Sub

        Private Sub TemplateItem_Click(sender As Object, e As EventArgs)

            ' Replaces the whole content instead of inserting at the caret, then refreshes the
            ' caption directly rather than waiting on the edit events.
            Content.Text = CType(sender, DevExpress.Utils.Menu.DXMenuItem).Tag
            ContentLabel.Text = GetContenLabel()

        End Sub

        ''' <summary>
        ''' Mirrors the SMS menu for the Viber memo, except that it queries through Me.uow, stores
        ''' the Viber text and routes clicks to vTemplateItem_Click.
        ''' </summary>
        Private Sub vContent_Properties_BeforeShowMenu(sender As Object, e As DevExpress.XtraEditors.Controls.BeforeShowMenuEventArgs)

            If Not CType(sender, oMemoEdit).ReadOnly Then
                Dim rootMenu As DevExpress.Utils.Menu.DXSubMenuItem = e.Menu.Items.Where(Function(i) TypeOf (i.Tag) Is String AndAlso i.Tag = "Templates").FirstOrDefault

                If Object.Equals(rootMenu, Nothing) Then
                    rootMenu = New DevExpress.Utils.Menu.DXSubMenuItem
                    With rootMenu
                        .Caption = "Πρότυπα"
                        .BeginGroup = True
                        .Tag = "Templates"
                    End With
                    CType(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items.Insert(0, rootMenu)
                    CType(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items(1).BeginGroup = True
                Else
                    rootMenu.Items.Clear()
                End If


                For Each Template As NortaVan.Data.PersistentObjects.Model.MessageTemplate In New DevExpress.Xpo.XPQuery(Of Data.PersistentObjects.Model.MessageTemplate)(Me.uow).Where(Function(t) t.Query.OID = System.Guid.Empty).ToList
                    Dim TemplateItem As New DevExpress.Utils.Menu.DXMenuItem
                    With TemplateItem
                        .Caption = Template.DESCRIPTION
                        .Tag = Template.Viber
                        AddHandler .Click, AddressOf vTemplateItem_Click

                    End With
                    rootMenu.Items.Add(TemplateItem)

                Next

            End If


        End Sub

        Private Sub vTemplateItem_Click(sender As Object, e As EventArgs)

            ' Overwrites the Viber text in full and refreshes its character-count caption.
            vContent.Text = CType(sender, DevExpress.Utils.Menu.DXMenuItem).Tag
            vContentLabel.Text = GetvContenLabel()

        End Sub

        ''' <summary>
        ''' Looked up by name like the other controls and disabled in the constructor.
        ''' </summary>
        Private ReadOnly Property MessageID As oTextEdit
            Get
                Return Editor.LayoutControl.Controls("SmsMessages_MessageID")
            End Get
        End Property

    End Class
End Namespace
