<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_Connect
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition3 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Connect))
        Dim WindowsUIButtonImageOptions1 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions2 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Me.ParametersGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_spe_channel = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LabelsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TypeButtonPanel = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.ConnectButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ConnectionTabs = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.SqlServerGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SqliteGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SqliteSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.Images = New DevExpress.Utils.ImageCollection(Me.components)
        Me.SvgImages = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.dx_te_Reg_Year = New DevExpress.XtraEditors.TextEdit()
        Me.dx_cbe_Printer_4 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dx_cbe_Printer_3 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dx_cbe_Printer_2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dx_tgs_Label = New DevExpress.XtraEditors.ToggleSwitch()
        Me.dx_tgs_Suppress = New DevExpress.XtraEditors.ToggleSwitch()
        Me.dx_cbe_Printer = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dx_be_Label = New DevExpress.XtraEditors.ButtonEdit()
        Me.ConnectionTypeRadio = New DevExpress.XtraEditors.RadioGroup()
        Me.SchemaFileEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.dx_te_Database = New DevExpress.XtraEditors.TextEdit()
        Me.dx_te_Password = New DevExpress.XtraEditors.TextEdit()
        Me.dx_te_User = New DevExpress.XtraEditors.TextEdit()
        Me.dx_te_Server = New DevExpress.XtraEditors.TextEdit()
        Me.LocalDbFileEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.ChannelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SchemaItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RegYearItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RegCollaboratorItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RegCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CategoryItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PrinterItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Printer3Item = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PrintLabelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LabelPathItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Printer2Item = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Printer4Item = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TypeButtonPanelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ConnectButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.UserItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PasswordItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DatabaseItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ConnectionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ServerItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SqliteFileItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ParametersGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_spe_channel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConnectionTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SqlServerGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SqliteGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SqliteSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Images, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_Reg_Year.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_cbe_Printer_4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_cbe_Printer_3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_cbe_Printer_2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tgs_Label.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tgs_Suppress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_cbe_Printer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_be_Label.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConnectionTypeRadio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchemaFileEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_Database.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_Password.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_User.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_Server.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocalDbFileEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChannelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchemaItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegYearItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegCollaboratorItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrinterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Printer3Item, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintLabelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelPathItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Printer2Item, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Printer4Item, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeButtonPanelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConnectButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatabaseItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConnectionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SqliteFileItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.TextEdit2)
        Me.LayoutControl.Controls.Add(Me.TextEdit1)
        Me.LayoutControl.Controls.Add(Me.dx_te_Reg_Year)
        Me.LayoutControl.Controls.Add(Me.dx_cbe_Printer_4)
        Me.LayoutControl.Controls.Add(Me.dx_cbe_Printer_3)
        Me.LayoutControl.Controls.Add(Me.dx_cbe_Printer_2)
        Me.LayoutControl.Controls.Add(Me.dx_tgs_Label)
        Me.LayoutControl.Controls.Add(Me.dx_tgs_Suppress)
        Me.LayoutControl.Controls.Add(Me.dx_cbe_Printer)
        Me.LayoutControl.Controls.Add(Me.dx_be_Label)
        Me.LayoutControl.Controls.Add(Me.ConnectionTypeRadio)
        Me.LayoutControl.Controls.Add(Me.ConnectButton)
        Me.LayoutControl.Controls.Add(Me.TypeButtonPanel)
        Me.LayoutControl.Controls.Add(Me.SchemaFileEdit)
        Me.LayoutControl.Controls.Add(Me.dx_te_Database)
        Me.LayoutControl.Controls.Add(Me.dx_te_Password)
        Me.LayoutControl.Controls.Add(Me.dx_te_User)
        Me.LayoutControl.Controls.Add(Me.dx_te_Server)
        Me.LayoutControl.Controls.Add(Me.LocalDbFileEdit)
        Me.LayoutControl.Controls.Add(Me.dx_spe_channel)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1036, 201, 820, 620)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsCustomizationForm.SnapMode = CType(15, DevExpress.Utils.Controls.SnapMode)
        Me.LayoutControl.OptionsItemText.TextAlignMode = CType(1, DevExpress.XtraLayout.TextAlignMode)
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(914, 625)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ParametersGroup, Me.TypeButtonPanelItem, Me.ConnectButtonItem, Me.LayoutControlGroup3})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 50.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition2.Width = 400.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition3.Width = 50.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3})
        RowDefinition1.Height = 20.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition2.Height = 312.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 163.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 59.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 26.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 80.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(914, 625)
        '
        'ParametersGroup
        '
        Me.ParametersGroup.AppearanceGroup.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ParametersGroup.AppearanceGroup.Options.UseFont = True
        Me.ParametersGroup.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ParametersGroup.AppearanceItemCaption.Options.UseFont = True
        Me.ParametersGroup.CaptionImageOptions.SvgImage = CType(resources.GetObject("dx_lcg_Fatek.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.ParametersGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LabelsGroup})
        Me.ParametersGroup.Location = New System.Drawing.Point(247, 9)
        Me.ParametersGroup.Name = "dx_lcg_Fatek"
        Me.ParametersGroup.OptionsTableLayoutItem.ColumnIndex = 1
        Me.ParametersGroup.OptionsTableLayoutItem.RowIndex = 1
        Me.ParametersGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.ParametersGroup.Size = New System.Drawing.Size(400, 312)
        Me.ParametersGroup.Text = "Παράμετροι "
        Me.ParametersGroup.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ChannelItem, Me.SchemaItem, Me.RegYearItem, Me.RegCollaboratorItem, Me.RegCodeItem, Me.CategoryItem})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(390, 129)
        Me.LayoutControlGroup1.Text = "Συσκευαστικά"
        '
        'dx_spe_channel
        '
        Me.dx_spe_channel.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "Channels", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dx_spe_channel.EditValue = ""
        Me.dx_spe_channel.Location = New System.Drawing.Point(404, 52)
        Me.dx_spe_channel.Name = "dx_spe_channel"
        Me.dx_spe_channel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_spe_channel.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_spe_channel.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem(CType(0, Short), "1"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(CType(1, Short), "2"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(CType(2, Short), "3"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(CType(3, Short), "4")})
        Me.dx_spe_channel.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.dx_spe_channel.Size = New System.Drawing.Size(241, 20)
        Me.dx_spe_channel.StyleController = Me.LayoutControl
        Me.dx_spe_channel.TabIndex = 12
        '
        'LabelsGroup
        '
        Me.LabelsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.PrinterItem, Me.Printer3Item, Me.PrintLabelItem, Me.LabelPathItem, Me.Printer2Item, Me.Printer4Item})
        Me.LabelsGroup.Location = New System.Drawing.Point(0, 129)
        Me.LabelsGroup.Name = "LayoutControlGroup2"
        Me.LabelsGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LabelsGroup.Size = New System.Drawing.Size(390, 173)
        Me.LabelsGroup.Text = "Ετικέτες"
        '
        'TypeButtonPanel
        '
        Me.TypeButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("SQLite", True, WindowsUIButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", -1, True, Nothing, True, False, True, False, 0, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("SQL Server", True, WindowsUIButtonImageOptions2, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", -1, True, Nothing, True, False, True, True, 0, False)})
        Me.TypeButtonPanel.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.TypeButtonPanel.Location = New System.Drawing.Point(259, 496)
        Me.TypeButtonPanel.Name = "dx_wuibp_Type"
        Me.TypeButtonPanel.Size = New System.Drawing.Size(396, 55)
        Me.TypeButtonPanel.TabIndex = 10
        Me.TypeButtonPanel.Text = "WindowsUIButtonPanel1"
        '
        'ConnectButton
        '
        Me.ConnectButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ConnectButton.Appearance.Options.UseFont = True
        Me.ConnectButton.Location = New System.Drawing.Point(259, 555)
        Me.ConnectButton.Name = "dx_sb_Connect"
        Me.ConnectButton.Size = New System.Drawing.Size(396, 22)
        Me.ConnectButton.StyleController = Me.LayoutControl
        Me.ConnectButton.TabIndex = 11
        Me.ConnectButton.Text = "Σύνδεση"
        '
        'ConnectionTabs
        '
        Me.ConnectionTabs.Location = New System.Drawing.Point(0, 0)
        Me.ConnectionTabs.Name = "dx_tgc_Connections"
        Me.ConnectionTabs.OptionsTableLayoutItem.ColumnIndex = 1
        Me.ConnectionTabs.OptionsTableLayoutItem.RowIndex = 2
        Me.ConnectionTabs.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.ConnectionTabs.SelectedTabPage = Me.SqlServerGroup
        Me.ConnectionTabs.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.ConnectionTabs.Size = New System.Drawing.Size(390, 132)
        Me.ConnectionTabs.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SqliteGroup, Me.SqlServerGroup})
        '
        'SqlServerGroup
        '
        Me.SqlServerGroup.CaptionImageOptions.SvgImage = CType(resources.GetObject("dx_lcg_SqlServer.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SqlServerGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.UserItem, Me.PasswordItem, Me.DatabaseItem, Me.ConnectionItem, Me.ServerItem})
        Me.SqlServerGroup.Location = New System.Drawing.Point(0, 0)
        Me.SqlServerGroup.Name = "dx_lcg_SqlServer"
        Me.SqlServerGroup.Size = New System.Drawing.Size(380, 122)
        Me.SqlServerGroup.Text = "SQL Server"
        '
        'SqliteGroup
        '
        Me.SqliteGroup.AppearanceGroup.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.SqliteGroup.AppearanceGroup.Options.UseFont = True
        Me.SqliteGroup.CaptionImageOptions.SvgImage = CType(resources.GetObject("dx_lcg_SQLite.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SqliteGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SqliteFileItem, Me.SqliteSpacerItem})
        Me.SqliteGroup.Location = New System.Drawing.Point(0, 0)
        Me.SqliteGroup.Name = "dx_lcg_SQLite"
        Me.SqliteGroup.OptionsTableLayoutItem.ColumnIndex = 1
        Me.SqliteGroup.OptionsTableLayoutItem.RowIndex = 2
        Me.SqliteGroup.Size = New System.Drawing.Size(380, 122)
        Me.SqliteGroup.Text = "SQLite"
        '
        'SqliteSpacerItem
        '
        Me.SqliteSpacerItem.Location = New System.Drawing.Point(0, 28)
        Me.SqliteSpacerItem.Name = "EmptySpaceItem1"
        Me.SqliteSpacerItem.Size = New System.Drawing.Size(380, 94)
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ConnectionTabs})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(247, 321)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlGroup3.OptionsTableLayoutItem.RowIndex = 2
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(400, 163)
        Me.LayoutControlGroup3.Text = "Βάση δεδομένων"
        '
        'TextEdit2
        '
        Me.TextEdit2.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "reg_code", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextEdit2.EditValue = My.MySettings.Default.reg_code
        Me.TextEdit2.Location = New System.Drawing.Point(553, 104)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Size = New System.Drawing.Size(92, 20)
        Me.TextEdit2.StyleController = Me.LayoutControl
        Me.TextEdit2.TabIndex = 23
        '
        'TextEdit1
        '
        Me.TextEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "reg_collaborator", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextEdit1.EditValue = My.MySettings.Default.reg_collaborator
        Me.TextEdit1.Location = New System.Drawing.Point(488, 104)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(61, 20)
        Me.TextEdit1.StyleController = Me.LayoutControl
        Me.TextEdit1.TabIndex = 22
        '
        'dx_te_Reg_Year
        '
        Me.dx_te_Reg_Year.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "reg_year", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dx_te_Reg_Year.EditValue = My.MySettings.Default.reg_year
        Me.dx_te_Reg_Year.Location = New System.Drawing.Point(404, 104)
        Me.dx_te_Reg_Year.Name = "dx_te_Reg_Year"
        Me.dx_te_Reg_Year.Size = New System.Drawing.Size(80, 20)
        Me.dx_te_Reg_Year.StyleController = Me.LayoutControl
        Me.dx_te_Reg_Year.TabIndex = 21
        '
        'dx_cbe_Printer_4
        '
        Me.dx_cbe_Printer_4.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "Printer_4", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dx_cbe_Printer_4.EditValue = My.MySettings.Default.Printer_4
        Me.dx_cbe_Printer_4.Location = New System.Drawing.Point(378, 299)
        Me.dx_cbe_Printer_4.Name = "dx_cbe_Printer_4"
        Me.dx_cbe_Printer_4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_cbe_Printer_4.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_cbe_Printer_4.Size = New System.Drawing.Size(267, 20)
        Me.dx_cbe_Printer_4.StyleController = Me.LayoutControl
        Me.dx_cbe_Printer_4.TabIndex = 20
        '
        'dx_cbe_Printer_3
        '
        Me.dx_cbe_Printer_3.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "Printer_3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dx_cbe_Printer_3.EditValue = My.MySettings.Default.Printer_3
        Me.dx_cbe_Printer_3.Location = New System.Drawing.Point(378, 275)
        Me.dx_cbe_Printer_3.Name = "dx_cbe_Printer_3"
        Me.dx_cbe_Printer_3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_cbe_Printer_3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_cbe_Printer_3.Size = New System.Drawing.Size(267, 20)
        Me.dx_cbe_Printer_3.StyleController = Me.LayoutControl
        Me.dx_cbe_Printer_3.TabIndex = 19
        '
        'dx_cbe_Printer_2
        '
        Me.dx_cbe_Printer_2.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "Printer_2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dx_cbe_Printer_2.EditValue = My.MySettings.Default.Printer_2
        Me.dx_cbe_Printer_2.Location = New System.Drawing.Point(378, 251)
        Me.dx_cbe_Printer_2.Name = "dx_cbe_Printer_2"
        Me.dx_cbe_Printer_2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_cbe_Printer_2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_cbe_Printer_2.Size = New System.Drawing.Size(267, 20)
        Me.dx_cbe_Printer_2.StyleController = Me.LayoutControl
        Me.dx_cbe_Printer_2.TabIndex = 18
        '
        'dx_tgs_Label
        '
        Me.dx_tgs_Label.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "AutoLabel", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dx_tgs_Label.EditValue = My.MySettings.Default.AutoLabel
        Me.dx_tgs_Label.Location = New System.Drawing.Point(378, 181)
        Me.dx_tgs_Label.Name = "dx_tgs_Label"
        Me.dx_tgs_Label.Properties.OffText = "Off"
        Me.dx_tgs_Label.Properties.OnText = "On"
        Me.dx_tgs_Label.Size = New System.Drawing.Size(267, 18)
        Me.dx_tgs_Label.StyleController = Me.LayoutControl
        Me.dx_tgs_Label.TabIndex = 17
        '
        'dx_tgs_Suppress
        '
        Me.dx_tgs_Suppress.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "SuppressCategory", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dx_tgs_Suppress.EditValue = My.MySettings.Default.SuppressCategory
        Me.dx_tgs_Suppress.Location = New System.Drawing.Point(404, 128)
        Me.dx_tgs_Suppress.Name = "dx_tgs_Suppress"
        Me.dx_tgs_Suppress.Properties.OffText = "Off"
        Me.dx_tgs_Suppress.Properties.OnText = "On"
        Me.dx_tgs_Suppress.Size = New System.Drawing.Size(241, 18)
        Me.dx_tgs_Suppress.StyleController = Me.LayoutControl
        Me.dx_tgs_Suppress.TabIndex = 16
        '
        'dx_cbe_Printer
        '
        Me.dx_cbe_Printer.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "Printer", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dx_cbe_Printer.EditValue = My.MySettings.Default.Printer
        Me.dx_cbe_Printer.Location = New System.Drawing.Point(378, 227)
        Me.dx_cbe_Printer.Name = "dx_cbe_Printer"
        Me.dx_cbe_Printer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_cbe_Printer.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_cbe_Printer.Size = New System.Drawing.Size(267, 20)
        Me.dx_cbe_Printer.StyleController = Me.LayoutControl
        Me.dx_cbe_Printer.TabIndex = 15
        '
        'dx_be_Label
        '
        Me.dx_be_Label.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "Label", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dx_be_Label.EditValue = My.MySettings.Default.Label
        Me.dx_be_Label.EnterMoveNextControl = True
        Me.dx_be_Label.Location = New System.Drawing.Point(378, 203)
        Me.dx_be_Label.Name = "dx_be_Label"
        Me.dx_be_Label.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dx_be_Label.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_be_Label.Size = New System.Drawing.Size(267, 20)
        Me.dx_be_Label.StyleController = Me.LayoutControl
        Me.dx_be_Label.TabIndex = 14
        '
        'ConnectionTypeRadio
        '
        Me.ConnectionTypeRadio.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "DB_Remote", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ConnectionTypeRadio.EditValue = My.MySettings.Default.DB_Remote
        Me.ConnectionTypeRadio.Location = New System.Drawing.Point(372, 392)
        Me.ConnectionTypeRadio.Name = "dx_rg_Connection"
        Me.ConnectionTypeRadio.Properties.Columns = 2
        Me.ConnectionTypeRadio.Properties.EditValueChangedDelay = 500
        Me.ConnectionTypeRadio.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.ConnectionTypeRadio.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Τοπική"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Απομακρυσμένη")})
        Me.ConnectionTypeRadio.Size = New System.Drawing.Size(273, 34)
        Me.ConnectionTypeRadio.StyleController = Me.LayoutControl
        Me.ConnectionTypeRadio.TabIndex = 13
        '
        'SchemaFileEdit
        '
        Me.SchemaFileEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "FaconFile", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SchemaFileEdit.EditValue = My.MySettings.Default.FaconFile
        Me.SchemaFileEdit.Location = New System.Drawing.Point(404, 76)
        Me.SchemaFileEdit.Name = "dx_be_Fatek"
        Me.SchemaFileEdit.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SchemaFileEdit.Properties.Appearance.Options.UseFont = True
        Me.SchemaFileEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SchemaFileEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.SchemaFileEdit.Size = New System.Drawing.Size(241, 24)
        Me.SchemaFileEdit.StyleController = Me.LayoutControl
        Me.SchemaFileEdit.TabIndex = 9
        Me.SchemaFileEdit.TabStop = False
        '
        'dx_te_Database
        '
        Me.dx_te_Database.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "DB_Database", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dx_te_Database.EditValue = My.MySettings.Default.DB_Database
        Me.dx_te_Database.Location = New System.Drawing.Point(372, 458)
        Me.dx_te_Database.Name = "dx_te_Database"
        Me.dx_te_Database.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.dx_te_Database.Properties.Appearance.Options.UseFont = True
        Me.dx_te_Database.Size = New System.Drawing.Size(273, 24)
        Me.dx_te_Database.StyleController = Me.LayoutControl
        Me.dx_te_Database.TabIndex = 8
        '
        'dx_te_Password
        '
        Me.dx_te_Password.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "DB_Password", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dx_te_Password.EditValue = My.MySettings.Default.DB_Password
        Me.dx_te_Password.Location = New System.Drawing.Point(562, 430)
        Me.dx_te_Password.Name = "dx_te_Password"
        Me.dx_te_Password.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.dx_te_Password.Properties.Appearance.Options.UseFont = True
        Me.dx_te_Password.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.dx_te_Password.Size = New System.Drawing.Size(83, 24)
        Me.dx_te_Password.StyleController = Me.LayoutControl
        Me.dx_te_Password.TabIndex = 7
        '
        'dx_te_User
        '
        Me.dx_te_User.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "DB_UserName", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dx_te_User.EditValue = My.MySettings.Default.DB_UserName
        Me.dx_te_User.Location = New System.Drawing.Point(372, 430)
        Me.dx_te_User.Name = "dx_te_User"
        Me.dx_te_User.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.dx_te_User.Properties.Appearance.Options.UseFont = True
        Me.dx_te_User.Size = New System.Drawing.Size(83, 24)
        Me.dx_te_User.StyleController = Me.LayoutControl
        Me.dx_te_User.TabIndex = 6
        '
        'dx_te_Server
        '
        Me.dx_te_Server.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "DB_ServerName", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dx_te_Server.EditValue = My.MySettings.Default.DB_ServerName
        Me.dx_te_Server.Location = New System.Drawing.Point(372, 364)
        Me.dx_te_Server.Name = "dx_te_Server"
        Me.dx_te_Server.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.dx_te_Server.Properties.Appearance.Options.UseFont = True
        Me.dx_te_Server.Size = New System.Drawing.Size(273, 24)
        Me.dx_te_Server.StyleController = Me.LayoutControl
        Me.dx_te_Server.TabIndex = 5
        '
        'LocalDbFileEdit
        '
        Me.LocalDbFileEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "DB_Local", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LocalDbFileEdit.EditValue = My.MySettings.Default.DB_Local
        Me.LocalDbFileEdit.Location = New System.Drawing.Point(321, 364)
        Me.LocalDbFileEdit.Name = "dx_te_sqlite"
        Me.LocalDbFileEdit.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LocalDbFileEdit.Properties.Appearance.Options.UseFont = True
        Me.LocalDbFileEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.LocalDbFileEdit.Size = New System.Drawing.Size(324, 24)
        Me.LocalDbFileEdit.StyleController = Me.LayoutControl
        Me.LocalDbFileEdit.TabIndex = 4
        '
        'ChannelItem
        '
        Me.ChannelItem.Control = Me.dx_spe_channel
        Me.ChannelItem.ImageOptions.SvgImage = CType(resources.GetObject("dx_lci_channel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.ChannelItem.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.ChannelItem.Location = New System.Drawing.Point(0, 0)
        Me.ChannelItem.Name = "dx_lci_channel"
        Me.ChannelItem.Size = New System.Drawing.Size(380, 24)
        Me.ChannelItem.Text = "Συσκευαστικό"
        Me.ChannelItem.TextSize = New System.Drawing.Size(123, 17)
        '
        'SchemaItem
        '
        Me.SchemaItem.Control = Me.SchemaFileEdit
        Me.SchemaItem.Location = New System.Drawing.Point(0, 24)
        Me.SchemaItem.Name = "dx_lci_Schema"
        Me.SchemaItem.OptionsTableLayoutItem.ColumnIndex = 1
        Me.SchemaItem.OptionsTableLayoutItem.RowIndex = 1
        Me.SchemaItem.Size = New System.Drawing.Size(380, 28)
        Me.SchemaItem.Text = "Αρχείο παραμέτρων"
        Me.SchemaItem.TextSize = New System.Drawing.Size(123, 17)
        '
        'RegYearItem
        '
        Me.RegYearItem.Control = Me.dx_te_Reg_Year
        Me.RegYearItem.Location = New System.Drawing.Point(0, 52)
        Me.RegYearItem.Name = "dx_lci_Reg_Year"
        Me.RegYearItem.Size = New System.Drawing.Size(219, 24)
        Me.RegYearItem.Text = "Καταχωρητές είδους"
        Me.RegYearItem.TextSize = New System.Drawing.Size(123, 17)
        '
        'RegCollaboratorItem
        '
        Me.RegCollaboratorItem.Control = Me.TextEdit1
        Me.RegCollaboratorItem.Location = New System.Drawing.Point(219, 52)
        Me.RegCollaboratorItem.Name = "dx_lci_Reg_Collaborator"
        Me.RegCollaboratorItem.Size = New System.Drawing.Size(65, 24)
        Me.RegCollaboratorItem.Text = "Συνεργάτης"
        Me.RegCollaboratorItem.TextVisible = False
        '
        'RegCodeItem
        '
        Me.RegCodeItem.Control = Me.TextEdit2
        Me.RegCodeItem.Location = New System.Drawing.Point(284, 52)
        Me.RegCodeItem.Name = "dx_lci_Reg_Code"
        Me.RegCodeItem.Size = New System.Drawing.Size(96, 24)
        Me.RegCodeItem.Text = "Κωδικός"
        Me.RegCodeItem.TextVisible = False
        '
        'CategoryItem
        '
        Me.CategoryItem.Control = Me.dx_tgs_Suppress
        Me.CategoryItem.Location = New System.Drawing.Point(0, 76)
        Me.CategoryItem.Name = "dx_lci_Category"
        Me.CategoryItem.Size = New System.Drawing.Size(380, 22)
        Me.CategoryItem.Text = "Αγνόησε κατηγορία"
        Me.CategoryItem.TextSize = New System.Drawing.Size(123, 17)
        '
        'PrinterItem
        '
        Me.PrinterItem.Control = Me.dx_cbe_Printer
        Me.PrinterItem.ImageOptions.SvgImage = CType(resources.GetObject("dx_lci_Printer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.PrinterItem.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.PrinterItem.Location = New System.Drawing.Point(0, 46)
        Me.PrinterItem.Name = "dx_lci_Printer"
        Me.PrinterItem.Size = New System.Drawing.Size(380, 24)
        Me.PrinterItem.Text = "Εκτυπωτής 1"
        Me.PrinterItem.TextSize = New System.Drawing.Size(97, 17)
        '
        'Printer3Item
        '
        Me.Printer3Item.Control = Me.dx_cbe_Printer_3
        Me.Printer3Item.ImageOptions.SvgImage = CType(resources.GetObject("dx_lci_Printer_3.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.Printer3Item.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.Printer3Item.Location = New System.Drawing.Point(0, 94)
        Me.Printer3Item.Name = "dx_lci_Printer_3"
        Me.Printer3Item.Size = New System.Drawing.Size(380, 24)
        Me.Printer3Item.Text = "Εκτυπωτής 3"
        Me.Printer3Item.TextSize = New System.Drawing.Size(97, 17)
        '
        'PrintLabelItem
        '
        Me.PrintLabelItem.Control = Me.dx_tgs_Label
        Me.PrintLabelItem.CustomizationFormText = "Εκτύπωση"
        Me.PrintLabelItem.Location = New System.Drawing.Point(0, 0)
        Me.PrintLabelItem.Name = "dx_lci_PtintLabel"
        Me.PrintLabelItem.Size = New System.Drawing.Size(380, 22)
        Me.PrintLabelItem.Text = "Εκτύπωση"
        Me.PrintLabelItem.TextSize = New System.Drawing.Size(97, 17)
        '
        'LabelPathItem
        '
        Me.LabelPathItem.Control = Me.dx_be_Label
        Me.LabelPathItem.ImageOptions.SvgImage = CType(resources.GetObject("dx_lci_LabelPath.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelPathItem.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.LabelPathItem.Location = New System.Drawing.Point(0, 22)
        Me.LabelPathItem.Name = "dx_lci_LabelPath"
        Me.LabelPathItem.Size = New System.Drawing.Size(380, 24)
        Me.LabelPathItem.Text = "Αρχείο"
        Me.LabelPathItem.TextSize = New System.Drawing.Size(97, 17)
        '
        'Printer2Item
        '
        Me.Printer2Item.Control = Me.dx_cbe_Printer_2
        Me.Printer2Item.ImageOptions.SvgImage = CType(resources.GetObject("dx_lci_Printer_2.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.Printer2Item.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.Printer2Item.Location = New System.Drawing.Point(0, 70)
        Me.Printer2Item.Name = "dx_lci_Printer_2"
        Me.Printer2Item.Size = New System.Drawing.Size(380, 24)
        Me.Printer2Item.Text = "Εκτυπωτής 2"
        Me.Printer2Item.TextSize = New System.Drawing.Size(97, 17)
        '
        'Printer4Item
        '
        Me.Printer4Item.Control = Me.dx_cbe_Printer_4
        Me.Printer4Item.ImageOptions.SvgImage = CType(resources.GetObject("dx_lci_Printer_4.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.Printer4Item.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.Printer4Item.Location = New System.Drawing.Point(0, 118)
        Me.Printer4Item.Name = "dx_lci_Printer_4"
        Me.Printer4Item.Size = New System.Drawing.Size(380, 24)
        Me.Printer4Item.Text = "Εκτυπωτής 4"
        Me.Printer4Item.TextSize = New System.Drawing.Size(97, 17)
        '
        'TypeButtonPanelItem
        '
        Me.TypeButtonPanelItem.Control = Me.TypeButtonPanel
        Me.TypeButtonPanelItem.Location = New System.Drawing.Point(247, 484)
        Me.TypeButtonPanelItem.Name = "LayoutControlItem6"
        Me.TypeButtonPanelItem.OptionsTableLayoutItem.ColumnIndex = 1
        Me.TypeButtonPanelItem.OptionsTableLayoutItem.RowIndex = 3
        Me.TypeButtonPanelItem.Size = New System.Drawing.Size(400, 59)
        Me.TypeButtonPanelItem.TextVisible = False
        '
        'ConnectButtonItem
        '
        Me.ConnectButtonItem.Control = Me.ConnectButton
        Me.ConnectButtonItem.Location = New System.Drawing.Point(247, 543)
        Me.ConnectButtonItem.Name = "LayoutControlItem7"
        Me.ConnectButtonItem.OptionsTableLayoutItem.ColumnIndex = 1
        Me.ConnectButtonItem.OptionsTableLayoutItem.RowIndex = 4
        Me.ConnectButtonItem.Size = New System.Drawing.Size(400, 26)
        Me.ConnectButtonItem.TextVisible = False
        '
        'UserItem
        '
        Me.UserItem.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.UserItem.AppearanceItemCaption.Options.UseFont = True
        Me.UserItem.Control = Me.dx_te_User
        Me.UserItem.ImageOptions.SvgImage = CType(resources.GetObject("dx_lci_User.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.UserItem.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.UserItem.Location = New System.Drawing.Point(0, 66)
        Me.UserItem.MaxSize = New System.Drawing.Size(0, 28)
        Me.UserItem.MinSize = New System.Drawing.Size(157, 28)
        Me.UserItem.Name = "dx_lci_User"
        Me.UserItem.Size = New System.Drawing.Size(190, 28)
        Me.UserItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.UserItem.Text = "Χρήστης"
        Me.UserItem.TextSize = New System.Drawing.Size(91, 17)
        '
        'PasswordItem
        '
        Me.PasswordItem.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.PasswordItem.AppearanceItemCaption.Options.UseFont = True
        Me.PasswordItem.Control = Me.dx_te_Password
        Me.PasswordItem.ImageOptions.SvgImage = CType(resources.GetObject("LayoutControlItem3.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.PasswordItem.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.PasswordItem.Location = New System.Drawing.Point(190, 66)
        Me.PasswordItem.MaxSize = New System.Drawing.Size(0, 28)
        Me.PasswordItem.MinSize = New System.Drawing.Size(157, 28)
        Me.PasswordItem.Name = "LayoutControlItem3"
        Me.PasswordItem.Size = New System.Drawing.Size(190, 28)
        Me.PasswordItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.PasswordItem.Text = "Κωδικός"
        Me.PasswordItem.TextSize = New System.Drawing.Size(91, 17)
        '
        'DatabaseItem
        '
        Me.DatabaseItem.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.DatabaseItem.AppearanceItemCaption.Options.UseFont = True
        Me.DatabaseItem.Control = Me.dx_te_Database
        Me.DatabaseItem.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.DatabaseItem.Location = New System.Drawing.Point(0, 94)
        Me.DatabaseItem.MaxSize = New System.Drawing.Size(0, 28)
        Me.DatabaseItem.MinSize = New System.Drawing.Size(157, 28)
        Me.DatabaseItem.Name = "LayoutControlItem4"
        Me.DatabaseItem.Size = New System.Drawing.Size(380, 28)
        Me.DatabaseItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.DatabaseItem.Text = "Βάση"
        Me.DatabaseItem.TextSize = New System.Drawing.Size(91, 17)
        '
        'ConnectionItem
        '
        Me.ConnectionItem.Control = Me.ConnectionTypeRadio
        Me.ConnectionItem.ImageOptions.SvgImage = CType(resources.GetObject("dx_lci_Connection.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.ConnectionItem.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.ConnectionItem.Location = New System.Drawing.Point(0, 28)
        Me.ConnectionItem.MaxSize = New System.Drawing.Size(0, 38)
        Me.ConnectionItem.MinSize = New System.Drawing.Size(136, 38)
        Me.ConnectionItem.Name = "dx_lci_Connection"
        Me.ConnectionItem.Size = New System.Drawing.Size(380, 38)
        Me.ConnectionItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ConnectionItem.Text = "Σύνδεση"
        Me.ConnectionItem.TextSize = New System.Drawing.Size(91, 16)
        '
        'ServerItem
        '
        Me.ServerItem.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ServerItem.AppearanceItemCaption.Options.UseFont = True
        Me.ServerItem.Control = Me.dx_te_Server
        Me.ServerItem.ImageOptions.SvgImage = CType(resources.GetObject("LayoutControlItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.ServerItem.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.ServerItem.Location = New System.Drawing.Point(0, 0)
        Me.ServerItem.MaxSize = New System.Drawing.Size(0, 28)
        Me.ServerItem.MinSize = New System.Drawing.Size(157, 28)
        Me.ServerItem.Name = "LayoutControlItem1"
        Me.ServerItem.OptionsTableLayoutItem.ColumnIndex = 1
        Me.ServerItem.OptionsTableLayoutItem.RowIndex = 3
        Me.ServerItem.Size = New System.Drawing.Size(380, 28)
        Me.ServerItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ServerItem.Text = "Διακομιστής"
        Me.ServerItem.TextLocation = DevExpress.Utils.Locations.Left
        Me.ServerItem.TextSize = New System.Drawing.Size(91, 17)
        '
        'SqliteFileItem
        '
        Me.SqliteFileItem.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.SqliteFileItem.AppearanceItemCaption.Options.UseFont = True
        Me.SqliteFileItem.Control = Me.LocalDbFileEdit
        Me.SqliteFileItem.Location = New System.Drawing.Point(0, 0)
        Me.SqliteFileItem.Name = "dx_lci_sqlite"
        Me.SqliteFileItem.OptionsTableLayoutItem.ColumnIndex = 1
        Me.SqliteFileItem.OptionsTableLayoutItem.RowIndex = 2
        Me.SqliteFileItem.Size = New System.Drawing.Size(380, 28)
        Me.SqliteFileItem.Text = "Αρχείο"
        Me.SqliteFileItem.TextLocation = DevExpress.Utils.Locations.Left
        Me.SqliteFileItem.TextSize = New System.Drawing.Size(40, 17)
        '
        'uc_Connect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_Connect"
        Me.Size = New System.Drawing.Size(914, 625)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ParametersGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_spe_channel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConnectionTabs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SqlServerGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SqliteGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SqliteSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Images, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_Reg_Year.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_cbe_Printer_4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_cbe_Printer_3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_cbe_Printer_2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tgs_Label.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tgs_Suppress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_cbe_Printer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_be_Label.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConnectionTypeRadio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchemaFileEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_Database.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_Password.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_User.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_Server.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocalDbFileEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChannelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchemaItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegYearItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegCollaboratorItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrinterItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Printer3Item, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintLabelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelPathItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Printer2Item, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Printer4Item, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeButtonPanelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConnectButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatabaseItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConnectionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SqliteFileItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ConnectButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TypeButtonPanel As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents SchemaFileEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents dx_te_Database As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_te_Password As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_te_User As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_te_Server As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LocalDbFileEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents ParametersGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SchemaItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ChannelItem As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents dx_spe_channel As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ConnectionTypeRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ConnectionTabs As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents SqliteGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SqliteFileItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SqlServerGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents UserItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PasswordItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DatabaseItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConnectionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ServerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SqliteSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents dx_be_Label As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelPathItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_cbe_Printer As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PrinterItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_tgs_Suppress As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents CategoryItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_tgs_Label As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents PrintLabelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TypeButtonPanelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConnectButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Images As DevExpress.Utils.ImageCollection
    Friend WithEvents SvgImages As DevExpress.Utils.SvgImageCollection
    Friend WithEvents dx_cbe_Printer_4 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dx_cbe_Printer_3 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dx_cbe_Printer_2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Printer2Item As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Printer3Item As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Printer4Item As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_te_Reg_Year As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RegYearItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RegCollaboratorItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RegCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
End Class
