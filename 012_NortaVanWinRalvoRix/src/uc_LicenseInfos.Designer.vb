<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_LicenseInfos
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition3 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition4 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition5 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition7 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition8 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition9 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition10 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition11 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition12 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_LicenseInfos))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.MessageItem = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.KeyItem = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.ExtendLink = New DevExpress.XtraEditors.HyperlinkLabelControl()
        Me.ExtendLinkItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ActivateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ActivateButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmailEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EmailItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PasswordEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.PasswordItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ActivationKeyItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ActivationKeyEdit = New DevExpress.XtraEditors.ButtonEdit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MessageItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtendLinkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActivateButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActivationKeyItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActivationKeyEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Appearance.Control.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LayoutControl.Appearance.Control.Options.UseFont = True
        Me.LayoutControl.Controls.Add(Me.PasswordEdit)
        Me.LayoutControl.Controls.Add(Me.EmailEdit)
        Me.LayoutControl.Controls.Add(Me.ActivateButton)
        Me.LayoutControl.Controls.Add(Me.ExtendLink)
        Me.LayoutControl.Controls.Add(Me.ActivationKeyEdit)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(828, 227, 600, 500))
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(1071, 499)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LayoutControlGroup.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlGroup.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlGroup.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControlGroup.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.MessageItem, Me.KeyItem, Me.ExtendLinkItem, Me.ActivateButtonItem, Me.EmailItem, Me.PasswordItem, Me.ActivationKeyItem})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AutoSize
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 15.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition2.Width = 10.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition3.Width = 50.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition4.Width = 10.0R
        ColumnDefinition5.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition5.Width = 15.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3, ColumnDefinition4, ColumnDefinition5})
        RowDefinition1.Height = 30.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition2.Height = 34.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 44.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 20.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 66.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 66.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 58.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition8.Height = 20.0R
        RowDefinition8.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition9.Height = 51.0R
        RowDefinition9.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition10.Height = 20.0R
        RowDefinition10.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition11.Height = 20.0R
        RowDefinition11.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition12.Height = 70.0R
        RowDefinition12.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6, RowDefinition7, RowDefinition8, RowDefinition9, RowDefinition10, RowDefinition11, RowDefinition12})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(1071, 499)
        '
        'MessageItem
        '
        Me.MessageItem.AllowHotTrack = False
        Me.MessageItem.Location = New System.Drawing.Point(158, 24)
        Me.MessageItem.Name = "dx_sli_Expired"
        Me.MessageItem.OptionsTableLayoutItem.ColumnIndex = 1
        Me.MessageItem.OptionsTableLayoutItem.ColumnSpan = 3
        Me.MessageItem.OptionsTableLayoutItem.RowIndex = 1
        Me.MessageItem.Size = New System.Drawing.Size(735, 34)
        Me.MessageItem.Text = "Μήνυμα"
        Me.MessageItem.TextSize = New System.Drawing.Size(79, 30)
        '
        'KeyItem
        '
        Me.KeyItem.AllowHotTrack = False
        Me.KeyItem.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyItem.AppearanceItemCaption.Options.UseFont = True
        Me.KeyItem.CustomizationFormText = "Μύνημα"
        Me.KeyItem.Location = New System.Drawing.Point(158, 58)
        Me.KeyItem.Name = "dx_sli_Key"
        Me.KeyItem.OptionsTableLayoutItem.ColumnIndex = 1
        Me.KeyItem.OptionsTableLayoutItem.ColumnSpan = 3
        Me.KeyItem.OptionsTableLayoutItem.RowIndex = 2
        Me.KeyItem.Size = New System.Drawing.Size(735, 44)
        Me.KeyItem.Text = "Κλειδί"
        Me.KeyItem.TextSize = New System.Drawing.Size(77, 40)
        '
        'ExtendLink
        '
        Me.ExtendLink.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ExtendLink.Appearance.Options.UseFont = True
        Me.ExtendLink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExtendLink.Location = New System.Drawing.Point(275, 395)
        Me.ExtendLink.Name = "dx_hllc_Extend"
        Me.ExtendLink.Size = New System.Drawing.Size(233, 15)
        Me.ExtendLink.StyleController = Me.LayoutControl
        Me.ExtendLink.TabIndex = 13
        Me.ExtendLink.Text = "Επέκταση άδειας χρήσης για μία εβδομάδα"
        '
        'ExtendLinkItem
        '
        Me.ExtendLinkItem.Control = Me.ExtendLink
        Me.ExtendLinkItem.Location = New System.Drawing.Point(263, 383)
        Me.ExtendLinkItem.Name = "dx_lci_Extend"
        Me.ExtendLinkItem.OptionsTableLayoutItem.ColumnIndex = 2
        Me.ExtendLinkItem.OptionsTableLayoutItem.RowIndex = 9
        Me.ExtendLinkItem.Size = New System.Drawing.Size(525, 20)
        Me.ExtendLinkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ExtendLinkItem.TextVisible = False
        '
        'ActivateButton
        '
        Me.ActivateButton.Location = New System.Drawing.Point(275, 344)
        Me.ActivateButton.Name = "dx_btn_activate"
        Me.ActivateButton.Size = New System.Drawing.Size(521, 47)
        Me.ActivateButton.StyleController = Me.LayoutControl
        Me.ActivateButton.TabIndex = 14
        Me.ActivateButton.Text = "Ενεργοποίηση"
        '
        'ActivateButtonItem
        '
        Me.ActivateButtonItem.Control = Me.ActivateButton
        Me.ActivateButtonItem.Location = New System.Drawing.Point(263, 332)
        Me.ActivateButtonItem.MaxSize = New System.Drawing.Size(0, 51)
        Me.ActivateButtonItem.MinSize = New System.Drawing.Size(199, 51)
        Me.ActivateButtonItem.Name = "dx_lci_activate"
        Me.ActivateButtonItem.OptionsTableLayoutItem.ColumnIndex = 2
        Me.ActivateButtonItem.OptionsTableLayoutItem.RowIndex = 8
        Me.ActivateButtonItem.Size = New System.Drawing.Size(525, 51)
        Me.ActivateButtonItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ActivateButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ActivateButtonItem.TextVisible = False
        '
        'EmailEdit
        '
        Me.EmailEdit.Location = New System.Drawing.Point(275, 134)
        Me.EmailEdit.Name = "dx_te_email"
        Me.EmailEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.EmailEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.EmailEdit.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.EmailEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.EmailEdit.Properties.Mask.BeepOnError = True
        Me.EmailEdit.Properties.Mask.EditMask = "(\w|[\.\-])+@(\w|[\-]+\.)*(\w|[\-]){2,63}\.[a-zA-Z]{2,4}"
        Me.EmailEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.EmailEdit.Properties.NullValuePrompt = "Πληκτρολογήστε το e-mail"
        Me.EmailEdit.Properties.NullValuePromptShowForEmptyValue = True
        Me.EmailEdit.Size = New System.Drawing.Size(521, 44)
        Me.EmailEdit.StyleController = Me.LayoutControl
        Me.EmailEdit.TabIndex = 15
        '
        'EmailItem
        '
        Me.EmailItem.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EmailItem.AppearanceItemCaption.Options.UseFont = True
        Me.EmailItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmailItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.EmailItem.Control = Me.EmailEdit
        Me.EmailItem.Location = New System.Drawing.Point(263, 122)
        Me.EmailItem.Name = "dx_lci_email"
        Me.EmailItem.OptionsTableLayoutItem.ColumnIndex = 2
        Me.EmailItem.OptionsTableLayoutItem.RowIndex = 4
        Me.EmailItem.Size = New System.Drawing.Size(525, 66)
        Me.EmailItem.Text = "Λογαριασμός ηλεκτρονικού ταχυδρομείου"
        Me.EmailItem.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.EmailItem.TextSize = New System.Drawing.Size(227, 15)
        '
        'PasswordEdit
        '
        Me.PasswordEdit.Location = New System.Drawing.Point(275, 200)
        Me.PasswordEdit.Name = "dx_te_password"
        Me.PasswordEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PasswordEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PasswordEdit.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.PasswordEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.PasswordEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.PasswordEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(8226)
        Me.PasswordEdit.Size = New System.Drawing.Size(521, 44)
        Me.PasswordEdit.StyleController = Me.LayoutControl
        Me.PasswordEdit.TabIndex = 16
        Me.PasswordEdit.Visible = False
        '
        'PasswordItem
        '
        Me.PasswordItem.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.PasswordItem.AppearanceItemCaption.Options.UseFont = True
        Me.PasswordItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.PasswordItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.PasswordItem.ContentVisible = False
        Me.PasswordItem.Control = Me.PasswordEdit
        Me.PasswordItem.Enabled = False
        Me.PasswordItem.Location = New System.Drawing.Point(263, 188)
        Me.PasswordItem.Name = "dx_lci_password"
        Me.PasswordItem.OptionsTableLayoutItem.ColumnIndex = 2
        Me.PasswordItem.OptionsTableLayoutItem.RowIndex = 5
        Me.PasswordItem.Size = New System.Drawing.Size(525, 66)
        Me.PasswordItem.Text = "Κωδικός πρόσβασης"
        Me.PasswordItem.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.PasswordItem.TextSize = New System.Drawing.Size(113, 15)
        '
        'ActivationKeyItem
        '
        Me.ActivationKeyItem.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ActivationKeyItem.AppearanceItemCaption.Options.UseFont = True
        Me.ActivationKeyItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.ActivationKeyItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ActivationKeyItem.Control = Me.ActivationKeyEdit
        Me.ActivationKeyItem.Location = New System.Drawing.Point(263, 254)
        Me.ActivationKeyItem.Name = "LayoutControlItem4"
        Me.ActivationKeyItem.OptionsTableLayoutItem.ColumnIndex = 2
        Me.ActivationKeyItem.OptionsTableLayoutItem.RowIndex = 6
        Me.ActivationKeyItem.Size = New System.Drawing.Size(525, 58)
        Me.ActivationKeyItem.Text = "Κωδικός ενεργοποίησης ( Κάντε κλίκ στο κουμπί στα δεξιά )"
        Me.ActivationKeyItem.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.ActivationKeyItem.TextSize = New System.Drawing.Size(320, 15)
        '
        'ActivationKeyEdit
        '
        Me.ActivationKeyEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ActivationKeyEdit.EditValue = ""
        Me.ActivationKeyEdit.Location = New System.Drawing.Point(275, 266)
        Me.ActivationKeyEdit.Name = "dx_te_key"
        Me.ActivationKeyEdit.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ActivationKeyEdit.Properties.Appearance.Options.UseFont = True
        Me.ActivationKeyEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ActivationKeyEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ActivationKeyEdit.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ActivationKeyEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.ActivationKeyEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ActivationKeyEdit.Properties.NullText = "Κλειδί ενεργοποίησης"
        Me.ActivationKeyEdit.Size = New System.Drawing.Size(521, 36)
        Me.ActivationKeyEdit.StyleController = Me.LayoutControl
        Me.ActivationKeyEdit.TabIndex = 17
        '
        'uc_LicenseInfos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_LicenseInfos"
        Me.Size = New System.Drawing.Size(1071, 499)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MessageItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExtendLinkItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActivateButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActivationKeyItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActivationKeyEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MessageItem As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents KeyItem As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents ExtendLink As DevExpress.XtraEditors.HyperlinkLabelControl
    Friend WithEvents ExtendLinkItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ActivateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActivateButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmailEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmailItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PasswordEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents PasswordItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ActivationKeyItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ActivationKeyEdit As DevExpress.XtraEditors.ButtonEdit

End Class
