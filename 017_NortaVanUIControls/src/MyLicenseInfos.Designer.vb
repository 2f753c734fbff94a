<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyLicenseInfos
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
        Dim RowDefinition13 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition14 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition15 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition16 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.dx_sli_Title = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Description = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_pic_Logo = New DevExpress.XtraEditors.PictureEdit()
        Me.dx_lci_Logo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sli_Activated_Caption = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_LicenseType_Caption = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Expired_Caption = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Status_Caption = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_LicenseType_Caption1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.HyperlinkLabelControl1 = New DevExpress.XtraEditors.HyperlinkLabelControl()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sb_Activate = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_lci_Activate = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sli_Activated = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Expired = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Type = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Status = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Title, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Description, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_pic_Logo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Activated_Caption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_LicenseType_Caption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Expired_Caption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Status_Caption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_LicenseType_Caption1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Activate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Activated, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Expired, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Type, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Status, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_sb_Activate)
        Me.LayoutControl.Controls.Add(Me.HyperlinkLabelControl1)
        Me.LayoutControl.Controls.Add(Me.dx_pic_Logo)
        Me.LayoutControl.Margin = New System.Windows.Forms.Padding(3, 46, 3, 46)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(923, 270, 600, 500)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(845, 579)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LayoutControlGroup.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_sli_Title, Me.dx_sli_Description, Me.dx_lci_Logo, Me.dx_sli_Activated_Caption, Me.dx_sli_LicenseType_Caption, Me.dx_sli_Expired_Caption, Me.dx_sli_Status_Caption, Me.dx_sli_LicenseType_Caption1, Me.LayoutControlItem1, Me.dx_lci_Activate, Me.dx_sli_Activated, Me.dx_sli_Expired, Me.dx_sli_Type, Me.dx_sli_Status})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 20.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition2.Width = 210.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition3.Width = 30.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition4.Width = 30.0R
        ColumnDefinition5.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition5.Width = 20.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3, ColumnDefinition4, ColumnDefinition5})
        RowDefinition1.Height = 20.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition2.Height = 65.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition3.Height = 13.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition4.Height = 157.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition5.Height = 20.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 19.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 21.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition8.Height = 44.0R
        RowDefinition8.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition9.Height = 19.0R
        RowDefinition9.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition10.Height = 44.0R
        RowDefinition10.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition11.Height = 19.0R
        RowDefinition11.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition12.Height = 20.0R
        RowDefinition12.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition13.Height = 34.0R
        RowDefinition13.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition14.Height = 34.0R
        RowDefinition14.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition15.Height = 20.0R
        RowDefinition15.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition16.Height = 100.0R
        RowDefinition16.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6, RowDefinition7, RowDefinition8, RowDefinition9, RowDefinition10, RowDefinition11, RowDefinition12, RowDefinition13, RowDefinition14, RowDefinition15, RowDefinition16})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(845, 579)
        '
        'dx_sli_Title
        '
        Me.dx_sli_Title.AllowHotTrack = False
        Me.dx_sli_Title.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_Title.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Title.Location = New System.Drawing.Point(332, 20)
        Me.dx_sli_Title.Name = "dx_sli_Title"
        Me.dx_sli_Title.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_sli_Title.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_sli_Title.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_sli_Title.Padding = New DevExpress.XtraLayout.Utils.Padding(17, 2, 3, 3)
        Me.dx_sli_Title.Size = New System.Drawing.Size(366, 65)
        Me.dx_sli_Title.Text = "Ονομα εφαρμογής"
        Me.dx_sli_Title.TextSize = New System.Drawing.Size(269, 45)
        '
        'dx_sli_Description
        '
        Me.dx_sli_Description.AllowHotTrack = False
        Me.dx_sli_Description.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI Light", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_Description.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Description.AppearanceItemCaption.Options.UseTextOptions = True
        Me.dx_sli_Description.AppearanceItemCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.dx_sli_Description.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.dx_sli_Description.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.dx_sli_Description.Location = New System.Drawing.Point(332, 98)
        Me.dx_sli_Description.Name = "dx_sli_Description"
        Me.dx_sli_Description.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_sli_Description.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_sli_Description.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_sli_Description.Padding = New DevExpress.XtraLayout.Utils.Padding(17, 2, 3, 3)
        Me.dx_sli_Description.Size = New System.Drawing.Size(366, 157)
        Me.dx_sli_Description.Text = "Περιγραφή εφαρμογής"
        Me.dx_sli_Description.TextSize = New System.Drawing.Size(149, 20)
        '
        'dx_pic_Logo
        '
        Me.dx_pic_Logo.Cursor = System.Windows.Forms.Cursors.Default
        Me.dx_pic_Logo.Location = New System.Drawing.Point(134, 33)
        Me.dx_pic_Logo.Margin = New System.Windows.Forms.Padding(3, 46, 3, 46)
        Me.dx_pic_Logo.Name = "dx_pic_Logo"
        Me.dx_pic_Logo.Properties.AllowFocused = False
        Me.dx_pic_Logo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.dx_pic_Logo.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.dx_pic_Logo.Properties.ShowMenu = False
        Me.dx_pic_Logo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.dx_pic_Logo.Size = New System.Drawing.Size(210, 235)
        Me.dx_pic_Logo.StyleController = Me.LayoutControl
        Me.dx_pic_Logo.TabIndex = 4
        Me.dx_pic_Logo.TabStop = True
        '
        'dx_lci_Logo
        '
        Me.dx_lci_Logo.AppearanceItemCaption.BackColor = System.Drawing.Color.Transparent
        Me.dx_lci_Logo.AppearanceItemCaption.Options.UseBackColor = True
        Me.dx_lci_Logo.Control = Me.dx_pic_Logo
        Me.dx_lci_Logo.Location = New System.Drawing.Point(122, 20)
        Me.dx_lci_Logo.Name = "dx_lci_Logo"
        Me.dx_lci_Logo.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Logo.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_Logo.OptionsTableLayoutItem.RowSpan = 3
        Me.dx_lci_Logo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.dx_lci_Logo.Size = New System.Drawing.Size(210, 235)
        Me.dx_lci_Logo.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Logo.TextVisible = False
        '
        'dx_sli_Activated_Caption
        '
        Me.dx_sli_Activated_Caption.AllowHotTrack = False
        Me.dx_sli_Activated_Caption.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_Activated_Caption.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Activated_Caption.Location = New System.Drawing.Point(332, 422)
        Me.dx_sli_Activated_Caption.Name = "dx_sli_Activated_Caption"
        Me.dx_sli_Activated_Caption.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_sli_Activated_Caption.OptionsTableLayoutItem.RowIndex = 10
        Me.dx_sli_Activated_Caption.Size = New System.Drawing.Size(183, 19)
        Me.dx_sli_Activated_Caption.Text = "Ενεργοποιήθηκε"
        Me.dx_sli_Activated_Caption.TextSize = New System.Drawing.Size(80, 13)
        '
        'dx_sli_LicenseType_Caption
        '
        Me.dx_sli_LicenseType_Caption.AllowHotTrack = False
        Me.dx_sli_LicenseType_Caption.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_LicenseType_Caption.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_LicenseType_Caption.CustomizationFormText = "Ενεργοποιήθηκε"
        Me.dx_sli_LicenseType_Caption.Location = New System.Drawing.Point(332, 359)
        Me.dx_sli_LicenseType_Caption.Name = "dx_sli_LicenseType_Caption"
        Me.dx_sli_LicenseType_Caption.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_sli_LicenseType_Caption.OptionsTableLayoutItem.RowIndex = 8
        Me.dx_sli_LicenseType_Caption.Size = New System.Drawing.Size(183, 19)
        Me.dx_sli_LicenseType_Caption.Text = "Τύπος άδειας"
        Me.dx_sli_LicenseType_Caption.TextSize = New System.Drawing.Size(66, 13)
        '
        'dx_sli_Expired_Caption
        '
        Me.dx_sli_Expired_Caption.AllowHotTrack = False
        Me.dx_sli_Expired_Caption.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI Light", 8.0!)
        Me.dx_sli_Expired_Caption.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Expired_Caption.CustomizationFormText = "Ενεργοποιήθηκε"
        Me.dx_sli_Expired_Caption.Location = New System.Drawing.Point(515, 422)
        Me.dx_sli_Expired_Caption.Name = "dx_sli_Expired_Caption"
        Me.dx_sli_Expired_Caption.OptionsTableLayoutItem.ColumnIndex = 3
        Me.dx_sli_Expired_Caption.OptionsTableLayoutItem.RowIndex = 10
        Me.dx_sli_Expired_Caption.Size = New System.Drawing.Size(183, 19)
        Me.dx_sli_Expired_Caption.Text = "Ημερομηνία λήξης"
        Me.dx_sli_Expired_Caption.TextSize = New System.Drawing.Size(88, 13)
        '
        'dx_sli_Status_Caption
        '
        Me.dx_sli_Status_Caption.AllowHotTrack = False
        Me.dx_sli_Status_Caption.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI Light", 8.0!)
        Me.dx_sli_Status_Caption.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Status_Caption.CustomizationFormText = "Ενεργοποιήθηκε"
        Me.dx_sli_Status_Caption.Location = New System.Drawing.Point(515, 359)
        Me.dx_sli_Status_Caption.Name = "dx_sli_Status_Caption"
        Me.dx_sli_Status_Caption.OptionsTableLayoutItem.ColumnIndex = 3
        Me.dx_sli_Status_Caption.OptionsTableLayoutItem.RowIndex = 8
        Me.dx_sli_Status_Caption.Size = New System.Drawing.Size(183, 19)
        Me.dx_sli_Status_Caption.Text = "Κατάσταση άδειας"
        Me.dx_sli_Status_Caption.TextSize = New System.Drawing.Size(91, 13)
        '
        'dx_sli_LicenseType_Caption1
        '
        Me.dx_sli_LicenseType_Caption1.AllowHotTrack = False
        Me.dx_sli_LicenseType_Caption1.CustomizationFormText = "Ενεργοποιήθηκε"
        Me.dx_sli_LicenseType_Caption1.Location = New System.Drawing.Point(332, 294)
        Me.dx_sli_LicenseType_Caption1.Name = "dx_sli_LicenseType_Caption1"
        Me.dx_sli_LicenseType_Caption1.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_sli_LicenseType_Caption1.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_sli_LicenseType_Caption1.OptionsTableLayoutItem.RowIndex = 6
        Me.dx_sli_LicenseType_Caption1.Size = New System.Drawing.Size(366, 21)
        Me.dx_sli_LicenseType_Caption1.Text = "Για περισσότερες πληροφορίες κάντε κλίκ στον παραπάνω σύνδεσμο"
        Me.dx_sli_LicenseType_Caption1.TextSize = New System.Drawing.Size(373, 15)
        '
        'HyperlinkLabelControl1
        '
        Me.HyperlinkLabelControl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HyperlinkLabelControl1.Location = New System.Drawing.Point(346, 291)
        Me.HyperlinkLabelControl1.Margin = New System.Windows.Forms.Padding(3, 21, 3, 21)
        Me.HyperlinkLabelControl1.Name = "HyperlinkLabelControl1"
        Me.HyperlinkLabelControl1.Size = New System.Drawing.Size(121, 13)
        Me.HyperlinkLabelControl1.StyleController = Me.LayoutControl
        Me.HyperlinkLabelControl1.TabIndex = 5
        Me.HyperlinkLabelControl1.Text = "http://www.vendor.example"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.HyperlinkLabelControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(332, 275)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnIndex = 2
        Me.LayoutControlItem1.OptionsTableLayoutItem.RowIndex = 5
        Me.LayoutControlItem1.Size = New System.Drawing.Size(183, 19)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'dx_sb_Activate
        '
        Me.dx_sb_Activate.AllowFocus = False
        Me.dx_sb_Activate.Location = New System.Drawing.Point(346, 477)
        Me.dx_sb_Activate.Margin = New System.Windows.Forms.Padding(3, 9, 3, 9)
        Me.dx_sb_Activate.Name = "dx_sb_Activate"
        Me.dx_sb_Activate.Size = New System.Drawing.Size(362, 62)
        Me.dx_sb_Activate.StyleController = Me.LayoutControl
        Me.dx_sb_Activate.TabIndex = 6
        Me.dx_sb_Activate.Text = "Ενεργοποίηση"
        '
        'dx_lci_Activate
        '
        Me.dx_lci_Activate.Control = Me.dx_sb_Activate
        Me.dx_lci_Activate.Location = New System.Drawing.Point(332, 461)
        Me.dx_lci_Activate.MaxSize = New System.Drawing.Size(0, 68)
        Me.dx_lci_Activate.MinSize = New System.Drawing.Size(94, 68)
        Me.dx_lci_Activate.Name = "dx_lci_Activate"
        Me.dx_lci_Activate.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_lci_Activate.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Activate.OptionsTableLayoutItem.RowIndex = 12
        Me.dx_lci_Activate.OptionsTableLayoutItem.RowSpan = 2
        Me.dx_lci_Activate.Size = New System.Drawing.Size(366, 68)
        Me.dx_lci_Activate.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Activate.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Activate.TextVisible = False
        '
        'dx_sli_Activated
        '
        Me.dx_sli_Activated.AllowHotTrack = False
        Me.dx_sli_Activated.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_Activated.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Activated.Location = New System.Drawing.Point(332, 378)
        Me.dx_sli_Activated.Name = "dx_sli_Activated"
        Me.dx_sli_Activated.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_sli_Activated.OptionsTableLayoutItem.RowIndex = 9
        Me.dx_sli_Activated.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 16, 3)
        Me.dx_sli_Activated.Size = New System.Drawing.Size(183, 44)
        Me.dx_sli_Activated.Text = " "
        Me.dx_sli_Activated.TextSize = New System.Drawing.Size(5, 25)
        '
        'dx_sli_Expired
        '
        Me.dx_sli_Expired.AllowHotTrack = False
        Me.dx_sli_Expired.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_Expired.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Expired.Location = New System.Drawing.Point(515, 378)
        Me.dx_sli_Expired.Name = "dx_sli_Expired"
        Me.dx_sli_Expired.OptionsTableLayoutItem.ColumnIndex = 3
        Me.dx_sli_Expired.OptionsTableLayoutItem.RowIndex = 9
        Me.dx_sli_Expired.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 16, 3)
        Me.dx_sli_Expired.Size = New System.Drawing.Size(183, 44)
        Me.dx_sli_Expired.Text = " "
        Me.dx_sli_Expired.TextSize = New System.Drawing.Size(5, 25)
        '
        'dx_sli_Type
        '
        Me.dx_sli_Type.AllowHotTrack = False
        Me.dx_sli_Type.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_Type.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Type.Location = New System.Drawing.Point(332, 315)
        Me.dx_sli_Type.Name = "dx_sli_Type"
        Me.dx_sli_Type.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_sli_Type.OptionsTableLayoutItem.RowIndex = 7
        Me.dx_sli_Type.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 16, 3)
        Me.dx_sli_Type.Size = New System.Drawing.Size(183, 44)
        Me.dx_sli_Type.Text = " "
        Me.dx_sli_Type.TextSize = New System.Drawing.Size(5, 25)
        '
        'dx_sli_Status
        '
        Me.dx_sli_Status.AllowHotTrack = False
        Me.dx_sli_Status.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_Status.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Status.Location = New System.Drawing.Point(515, 315)
        Me.dx_sli_Status.Name = "dx_sli_Status"
        Me.dx_sli_Status.OptionsTableLayoutItem.ColumnIndex = 3
        Me.dx_sli_Status.OptionsTableLayoutItem.RowIndex = 7
        Me.dx_sli_Status.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 16, 3)
        Me.dx_sli_Status.Size = New System.Drawing.Size(183, 44)
        Me.dx_sli_Status.Text = " "
        Me.dx_sli_Status.TextSize = New System.Drawing.Size(5, 25)
        '
        'MyLicenseInfos
        '
        Me.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "MyLicenseInfos"
        Me.Size = New System.Drawing.Size(845, 579)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Title, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Description, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_pic_Logo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Activated_Caption, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_LicenseType_Caption, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Expired_Caption, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Status_Caption, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_LicenseType_Caption1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Activate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Activated, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Expired, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Type, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Status, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dx_pic_Logo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents dx_sli_Title As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Description As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_lci_Logo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_sli_Activated_Caption As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_LicenseType_Caption As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Expired_Caption As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Status_Caption As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents HyperlinkLabelControl1 As DevExpress.XtraEditors.HyperlinkLabelControl
    Friend WithEvents dx_sli_LicenseType_Caption1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_sb_Activate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_lci_Activate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_sli_Activated As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Expired As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Type As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Status As DevExpress.XtraLayout.SimpleLabelItem

End Class
