<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_CustomerSums
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition3 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition4 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim ColumnDefinition5 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition6 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim ColumnDefinition7 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition8 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition9 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition10 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim ColumnDefinition11 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition7 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.dx_lcg_Title = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_lcg_Stats = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_lcg_Basket = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_lcg_Dates = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_lbl_FullName = New DevExpress.XtraEditors.LabelControl()
        Me.dx_lci_FullName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.dx_lcg_address = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_lcg_Phones = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_lcg_remarks = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_sli_Rem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Rem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Rem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem7 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem8 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem9 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem10 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem11 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem12 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem13 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem14 = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_Title, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_Stats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_Basket, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_Dates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_FullName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_address, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_Phones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_remarks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Rem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Rem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Rem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_lbl_FullName)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(3004, 153, 481, 620)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsCustomizationForm.SnapMode = DevExpress.Utils.Controls.SnapMode.All
        Me.LayoutControl.OptionsFocus.ActivateSelectedControlOnGotFocus = False
        Me.LayoutControl.OptionsFocus.AllowFocusGroups = False
        Me.LayoutControl.OptionsFocus.AllowFocusReadonlyEditors = False
        Me.LayoutControl.OptionsFocus.AllowFocusTabbedGroups = False
        Me.LayoutControl.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInGroups
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(403, 807)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.AppearanceGroup.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LayoutControlGroup.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LayoutControlGroup.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lcg_Title, Me.dx_lcg_Stats, Me.dx_lcg_Basket, Me.dx_lcg_Dates, Me.SimpleSeparator1, Me.dx_lcg_remarks, Me.dx_lcg_Phones, Me.dx_lcg_address})
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        Me.LayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup.Size = New System.Drawing.Size(403, 807)
        '
        'dx_lcg_Title
        '
        Me.dx_lcg_Title.CustomizationFormText = "LayoutControlGroup1asdf"
        Me.dx_lcg_Title.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.dx_lcg_Title.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_FullName})
        Me.dx_lcg_Title.Location = New System.Drawing.Point(0, 0)
        Me.dx_lcg_Title.Name = "dx_lcg_Title"
        Me.dx_lcg_Title.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.dx_lcg_Title.Size = New System.Drawing.Size(393, 71)
        Me.dx_lcg_Title.Text = "Στοιχεία πελάτη"
        '
        'dx_lcg_Stats
        '
        Me.dx_lcg_Stats.Location = New System.Drawing.Point(0, 457)
        Me.dx_lcg_Stats.Name = "dx_lcg_Stats"
        Me.dx_lcg_Stats.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.dx_lcg_Stats.Size = New System.Drawing.Size(393, 340)
        Me.dx_lcg_Stats.Text = "Στατιστικά"
        '
        'dx_lcg_Basket
        '
        Me.dx_lcg_Basket.BackgroundImageOptions.Layout = System.Windows.Forms.ImageLayout.Tile
        Me.dx_lcg_Basket.Location = New System.Drawing.Point(0, 311)
        Me.dx_lcg_Basket.Name = "dx_lcg_Basket"
        Me.dx_lcg_Basket.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.dx_lcg_Basket.Size = New System.Drawing.Size(393, 146)
        Me.dx_lcg_Basket.Text = "Καλάθι"
        '
        'dx_lcg_Dates
        '
        Me.dx_lcg_Dates.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem5, Me.SimpleLabelItem6, Me.SimpleLabelItem7, Me.SimpleLabelItem8, Me.SimpleLabelItem9, Me.SimpleLabelItem10, Me.SimpleLabelItem11, Me.SimpleLabelItem12})
        Me.dx_lcg_Dates.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.dx_lcg_Dates.Location = New System.Drawing.Point(0, 247)
        Me.dx_lcg_Dates.Name = "dx_lcg_Dates"
        Me.dx_lcg_Dates.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 100.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition2.Width = 100.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition3.Width = 100.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition4.Width = 100.0R
        Me.dx_lcg_Dates.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3, ColumnDefinition4})
        RowDefinition1.Height = 100.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition2.Height = 16.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.dx_lcg_Dates.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2})
        Me.dx_lcg_Dates.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.dx_lcg_Dates.Size = New System.Drawing.Size(393, 64)
        Me.dx_lcg_Dates.Text = "Ημερομηνίες"
        '
        'dx_lbl_FullName
        '
        Me.dx_lbl_FullName.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lbl_FullName.Appearance.Options.UseFont = True
        Me.dx_lbl_FullName.AutoEllipsis = True
        Me.dx_lbl_FullName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.dx_lbl_FullName.Location = New System.Drawing.Point(12, 33)
        Me.dx_lbl_FullName.Name = "dx_lbl_FullName"
        Me.dx_lbl_FullName.Size = New System.Drawing.Size(379, 20)
        Me.dx_lbl_FullName.StyleController = Me.LayoutControl
        Me.dx_lbl_FullName.TabIndex = 4
        '
        'dx_lci_FullName
        '
        Me.dx_lci_FullName.Control = Me.dx_lbl_FullName
        Me.dx_lci_FullName.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_FullName.Name = "dx_lci_FullName"
        Me.dx_lci_FullName.Size = New System.Drawing.Size(383, 40)
        Me.dx_lci_FullName.Text = "Ονοματεπώνυμο"
        Me.dx_lci_FullName.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_FullName.TextSize = New System.Drawing.Size(89, 13)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 246)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(393, 1)
        '
        'dx_lcg_address
        '
        Me.dx_lcg_address.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem13, Me.SimpleLabelItem14})
        Me.dx_lcg_address.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.dx_lcg_address.Location = New System.Drawing.Point(0, 71)
        Me.dx_lcg_address.Name = "dx_lcg_address"
        ColumnDefinition5.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition5.Width = 100.0R
        ColumnDefinition6.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition6.Width = 24.0R
        Me.dx_lcg_address.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition5, ColumnDefinition6})
        RowDefinition3.Height = 100.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.Percent
        Me.dx_lcg_address.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition3})
        Me.dx_lcg_address.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.dx_lcg_address.Size = New System.Drawing.Size(393, 44)
        Me.dx_lcg_address.Text = "Διεύθυνση"
        '
        'dx_lcg_Phones
        '
        Me.dx_lcg_Phones.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.SimpleLabelItem3, Me.SimpleLabelItem4})
        Me.dx_lcg_Phones.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.dx_lcg_Phones.Location = New System.Drawing.Point(0, 115)
        Me.dx_lcg_Phones.Name = "dx_lcg_Phones"
        ColumnDefinition7.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition7.Width = 100.0R
        ColumnDefinition8.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition8.Width = 100.0R
        ColumnDefinition9.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition9.Width = 100.0R
        ColumnDefinition10.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition10.Width = 100.0R
        Me.dx_lcg_Phones.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition7, ColumnDefinition8, ColumnDefinition9, ColumnDefinition10})
        RowDefinition4.Height = 100.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
        Me.dx_lcg_Phones.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition4})
        Me.dx_lcg_Phones.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.dx_lcg_Phones.Size = New System.Drawing.Size(393, 49)
        Me.dx_lcg_Phones.Text = "Τηλέφωνα"
        '
        'dx_lcg_remarks
        '
        Me.dx_lcg_remarks.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_lcg_remarks.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_sli_Rem1, Me.dx_sli_Rem2, Me.dx_sli_Rem3})
        Me.dx_lcg_remarks.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.dx_lcg_remarks.Location = New System.Drawing.Point(0, 164)
        Me.dx_lcg_remarks.Name = "dx_lcg_remarks"
        ColumnDefinition11.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition11.Width = 100.0R
        Me.dx_lcg_remarks.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition11})
        RowDefinition5.Height = 100.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition6.Height = 100.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition7.Height = 100.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.Percent
        Me.dx_lcg_remarks.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition5, RowDefinition6, RowDefinition7})
        Me.dx_lcg_remarks.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.dx_lcg_remarks.Size = New System.Drawing.Size(393, 82)
        Me.dx_lcg_remarks.StartNewLine = True
        Me.dx_lcg_remarks.Text = "Παρατηρήσεις"
        '
        'dx_sli_Rem1
        '
        Me.dx_sli_Rem1.AllowHotTrack = False
        Me.dx_sli_Rem1.Location = New System.Drawing.Point(0, 0)
        Me.dx_sli_Rem1.Name = "dx_sli_Rem1"
        Me.dx_sli_Rem1.Size = New System.Drawing.Size(383, 17)
        Me.dx_sli_Rem1.StartNewLine = True
        Me.dx_sli_Rem1.Text = " "
        Me.dx_sli_Rem1.TextSize = New System.Drawing.Size(3, 13)
        '
        'dx_sli_Rem2
        '
        Me.dx_sli_Rem2.AllowHotTrack = False
        Me.dx_sli_Rem2.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.dx_sli_Rem2.Location = New System.Drawing.Point(0, 17)
        Me.dx_sli_Rem2.Name = "dx_sli_Rem2"
        Me.dx_sli_Rem2.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_sli_Rem2.Size = New System.Drawing.Size(383, 17)
        Me.dx_sli_Rem2.StartNewLine = True
        Me.dx_sli_Rem2.Text = " "
        Me.dx_sli_Rem2.TextSize = New System.Drawing.Size(3, 13)
        '
        'dx_sli_Rem3
        '
        Me.dx_sli_Rem3.AllowHotTrack = False
        Me.dx_sli_Rem3.Location = New System.Drawing.Point(0, 34)
        Me.dx_sli_Rem3.Name = "dx_sli_Rem3"
        Me.dx_sli_Rem3.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_sli_Rem3.Size = New System.Drawing.Size(383, 17)
        Me.dx_sli_Rem3.StartNewLine = True
        Me.dx_sli_Rem3.Text = " "
        Me.dx_sli_Rem3.TextSize = New System.Drawing.Size(3, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(95, 18)
        Me.SimpleLabelItem1.Text = " "
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(3, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(95, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.OptionsTableLayoutItem.ColumnIndex = 1
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(96, 18)
        Me.SimpleLabelItem2.Text = " "
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(3, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(191, 0)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.OptionsTableLayoutItem.ColumnIndex = 2
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(96, 18)
        Me.SimpleLabelItem3.Text = " "
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(3, 13)
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AllowHotTrack = False
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(287, 0)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.OptionsTableLayoutItem.ColumnIndex = 3
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(96, 18)
        Me.SimpleLabelItem4.Text = " "
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(3, 13)
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.AllowHotTrack = False
        Me.SimpleLabelItem5.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem5.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleLabelItem5.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SimpleLabelItem5.ImageOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(95, 17)
        Me.SimpleLabelItem5.Text = " "
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(51, 13)
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AllowHotTrack = False
        Me.SimpleLabelItem6.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem6.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleLabelItem6.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SimpleLabelItem6.ImageOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(95, 0)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.OptionsTableLayoutItem.ColumnIndex = 1
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(96, 17)
        Me.SimpleLabelItem6.Text = " "
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(51, 13)
        '
        'SimpleLabelItem7
        '
        Me.SimpleLabelItem7.AllowHotTrack = False
        Me.SimpleLabelItem7.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem7.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleLabelItem7.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SimpleLabelItem7.ImageOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        Me.SimpleLabelItem7.Location = New System.Drawing.Point(191, 0)
        Me.SimpleLabelItem7.Name = "SimpleLabelItem7"
        Me.SimpleLabelItem7.OptionsTableLayoutItem.ColumnIndex = 2
        Me.SimpleLabelItem7.Size = New System.Drawing.Size(96, 17)
        Me.SimpleLabelItem7.Text = " "
        Me.SimpleLabelItem7.TextSize = New System.Drawing.Size(51, 13)
        '
        'SimpleLabelItem8
        '
        Me.SimpleLabelItem8.AllowHotTrack = False
        Me.SimpleLabelItem8.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem8.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleLabelItem8.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SimpleLabelItem8.ImageOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        Me.SimpleLabelItem8.Location = New System.Drawing.Point(287, 0)
        Me.SimpleLabelItem8.Name = "SimpleLabelItem8"
        Me.SimpleLabelItem8.OptionsTableLayoutItem.ColumnIndex = 3
        Me.SimpleLabelItem8.Size = New System.Drawing.Size(96, 17)
        Me.SimpleLabelItem8.Text = " "
        Me.SimpleLabelItem8.TextSize = New System.Drawing.Size(51, 13)
        '
        'SimpleLabelItem9
        '
        Me.SimpleLabelItem9.AllowHotTrack = False
        Me.SimpleLabelItem9.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem9.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleLabelItem9.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SimpleLabelItem9.Location = New System.Drawing.Point(0, 17)
        Me.SimpleLabelItem9.Name = "SimpleLabelItem9"
        Me.SimpleLabelItem9.OptionsTableLayoutItem.RowIndex = 1
        Me.SimpleLabelItem9.Size = New System.Drawing.Size(95, 16)
        Me.SimpleLabelItem9.Text = "Ραντεβού"
        Me.SimpleLabelItem9.TextSize = New System.Drawing.Size(51, 13)
        '
        'SimpleLabelItem10
        '
        Me.SimpleLabelItem10.AllowHotTrack = False
        Me.SimpleLabelItem10.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem10.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleLabelItem10.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SimpleLabelItem10.Location = New System.Drawing.Point(95, 17)
        Me.SimpleLabelItem10.Name = "SimpleLabelItem10"
        Me.SimpleLabelItem10.OptionsTableLayoutItem.ColumnIndex = 1
        Me.SimpleLabelItem10.OptionsTableLayoutItem.RowIndex = 1
        Me.SimpleLabelItem10.Size = New System.Drawing.Size(96, 16)
        Me.SimpleLabelItem10.Text = "Κλήση"
        Me.SimpleLabelItem10.TextSize = New System.Drawing.Size(51, 13)
        '
        'SimpleLabelItem11
        '
        Me.SimpleLabelItem11.AllowHotTrack = False
        Me.SimpleLabelItem11.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem11.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleLabelItem11.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SimpleLabelItem11.Location = New System.Drawing.Point(191, 17)
        Me.SimpleLabelItem11.Name = "SimpleLabelItem11"
        Me.SimpleLabelItem11.OptionsTableLayoutItem.ColumnIndex = 2
        Me.SimpleLabelItem11.OptionsTableLayoutItem.RowIndex = 1
        Me.SimpleLabelItem11.Size = New System.Drawing.Size(96, 16)
        Me.SimpleLabelItem11.Text = "Σημείωση"
        Me.SimpleLabelItem11.TextSize = New System.Drawing.Size(51, 13)
        '
        'SimpleLabelItem12
        '
        Me.SimpleLabelItem12.AllowHotTrack = False
        Me.SimpleLabelItem12.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem12.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleLabelItem12.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SimpleLabelItem12.Location = New System.Drawing.Point(287, 17)
        Me.SimpleLabelItem12.Name = "SimpleLabelItem12"
        Me.SimpleLabelItem12.OptionsTableLayoutItem.ColumnIndex = 3
        Me.SimpleLabelItem12.OptionsTableLayoutItem.RowIndex = 1
        Me.SimpleLabelItem12.Size = New System.Drawing.Size(96, 16)
        Me.SimpleLabelItem12.Text = "Μήνυμα"
        Me.SimpleLabelItem12.TextSize = New System.Drawing.Size(51, 13)
        '
        'SimpleLabelItem13
        '
        Me.SimpleLabelItem13.AllowHotTrack = False
        Me.SimpleLabelItem13.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem13.Name = "SimpleLabelItem13"
        Me.SimpleLabelItem13.Size = New System.Drawing.Size(363, 17)
        Me.SimpleLabelItem13.Text = " "
        Me.SimpleLabelItem13.TextSize = New System.Drawing.Size(3, 13)
        '
        'SimpleLabelItem14
        '
        Me.SimpleLabelItem14.AllowHotTrack = False
        Me.SimpleLabelItem14.Location = New System.Drawing.Point(363, 0)
        Me.SimpleLabelItem14.Name = "SimpleLabelItem14"
        Me.SimpleLabelItem14.OptionsTableLayoutItem.ColumnIndex = 1
        Me.SimpleLabelItem14.Size = New System.Drawing.Size(24, 17)
        Me.SimpleLabelItem14.Text = " "
        Me.SimpleLabelItem14.TextSize = New System.Drawing.Size(3, 13)
        '
        'uc_CustomerSums
        '
        Me.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_CustomerSums"
        Me.Size = New System.Drawing.Size(403, 807)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_Title, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_Stats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_Basket, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_Dates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_FullName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_address, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_Phones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_remarks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Rem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Rem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Rem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dx_lcg_Title As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dx_lcg_Stats As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dx_lcg_Basket As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dx_lcg_Dates As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dx_lbl_FullName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dx_lci_FullName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem5 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem6 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem7 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem8 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem9 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem10 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem11 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem12 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents dx_lcg_remarks As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dx_sli_Rem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Rem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Rem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_lcg_Phones As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_lcg_address As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SimpleLabelItem13 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem14 As DevExpress.XtraLayout.SimpleLabelItem

End Class
