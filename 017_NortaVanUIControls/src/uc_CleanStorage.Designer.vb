<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_CleanStorage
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
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_CleanStorage))
        Dim ColumnDefinition3 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition4 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition7 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition8 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition9 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition10 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.dx_pbc_Progress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.dx_sb_Ok = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_hcc_Caption = New DevExpress.XtraEditors.HtmlContentControl()
        Me.dx_lci_Caption = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_ccbe_Years = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.dx_ccbe_Statuses = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.dx_cbe_Actions = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dx_lcg_Options = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_lci_Actions = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Years = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Statuses = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_DateFrom = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_de_From = New DevExpress.XtraEditors.DateEdit()
        Me.dx_lci_DateTo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_de_to = New DevExpress.XtraEditors.DateEdit()
        Me.dc_lci_Target = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_cbe_Target = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_pbc_Progress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_hcc_Caption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Caption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ccbe_Years.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ccbe_Statuses.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_cbe_Actions.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_Options, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Actions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Years, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Statuses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_DateFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_de_From.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_de_From.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_DateTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_de_to.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_de_to.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dc_lci_Target, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_cbe_Target.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_de_to)
        Me.LayoutControl.Controls.Add(Me.dx_de_From)
        Me.LayoutControl.Controls.Add(Me.dx_cbe_Actions)
        Me.LayoutControl.Controls.Add(Me.dx_ccbe_Statuses)
        Me.LayoutControl.Controls.Add(Me.dx_ccbe_Years)
        Me.LayoutControl.Controls.Add(Me.dx_hcc_Caption)
        Me.LayoutControl.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl.Controls.Add(Me.dx_sb_Ok)
        Me.LayoutControl.Controls.Add(Me.dx_pbc_Progress)
        Me.LayoutControl.Controls.Add(Me.dx_cbe_Target)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(998, -913, 710, 620))
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsCustomizationForm.SnapMode = DevExpress.Utils.Controls.SnapMode.AllSides
        Me.LayoutControl.OptionsItemText.TextAlignMode = CType(1, DevExpress.XtraLayout.TextAlignMode)
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(620, 350)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Caption, Me.dx_lcg_Options, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = CType(2, DevExpress.XtraLayout.TextAlignModeGroup)
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 50.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition2.Width = 50.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2})
        RowDefinition1.Height = 70.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition2.Height = 151.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 30.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 30.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 49.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(620, 350)
        '
        'dx_pbc_Progress
        '
        Me.dx_pbc_Progress.Location = New System.Drawing.Point(14, 235)
        Me.dx_pbc_Progress.Name = "dx_pbc_Progress"
        Me.dx_pbc_Progress.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_pbc_Progress.Properties.ShowTitle = True
        Me.dx_pbc_Progress.Size = New System.Drawing.Size(592, 22)
        Me.dx_pbc_Progress.StyleController = Me.LayoutControl
        Me.dx_pbc_Progress.TabIndex = 7
        '
        'dx_sb_Ok
        '
        Me.dx_sb_Ok.Enabled = False
        Me.dx_sb_Ok.Location = New System.Drawing.Point(14, 265)
        Me.dx_sb_Ok.Name = "dx_sb_Ok"
        Me.dx_sb_Ok.Size = New System.Drawing.Size(292, 22)
        Me.dx_sb_Ok.StyleController = Me.LayoutControl
        Me.dx_sb_Ok.TabIndex = 8
        Me.dx_sb_Ok.TabStop = False
        Me.dx_sb_Ok.Text = "Εκτέλεση εργασίας"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton1.Location = New System.Drawing.Point(314, 265)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(292, 22)
        Me.SimpleButton1.StyleController = Me.LayoutControl
        Me.SimpleButton1.TabIndex = 9
        Me.SimpleButton1.TabStop = False
        Me.SimpleButton1.Text = "Ακυρο"
        '
        'dx_hcc_Caption
        '
        Me.dx_hcc_Caption.Cursor = System.Windows.Forms.Cursors.Default
        Me.dx_hcc_Caption.HtmlTemplate.Template = resources.GetString("dx_hcc_Caption.HtmlTemplate.Template")
        Me.dx_hcc_Caption.Location = New System.Drawing.Point(12, 12)
        Me.dx_hcc_Caption.Name = "dx_hcc_Caption"
        Me.dx_hcc_Caption.Size = New System.Drawing.Size(596, 66)
        Me.dx_hcc_Caption.TabIndex = 10
        '
        'dx_lci_Caption
        '
        Me.dx_lci_Caption.Control = Me.dx_hcc_Caption
        Me.dx_lci_Caption.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_Caption.Name = "dx_lci_Caption"
        Me.dx_lci_Caption.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Caption.Size = New System.Drawing.Size(600, 70)
        Me.dx_lci_Caption.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Caption.TextVisible = False
        '
        'dx_ccbe_Years
        '
        Me.dx_ccbe_Years.Location = New System.Drawing.Point(77, 158)
        Me.dx_ccbe_Years.Name = "dx_ccbe_Years"
        Me.dx_ccbe_Years.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_ccbe_Years.Size = New System.Drawing.Size(528, 20)
        Me.dx_ccbe_Years.StyleController = Me.LayoutControl
        Me.dx_ccbe_Years.TabIndex = 11
        '
        'dx_ccbe_Statuses
        '
        Me.dx_ccbe_Statuses.Location = New System.Drawing.Point(77, 206)
        Me.dx_ccbe_Statuses.Name = "dx_ccbe_Statuses"
        Me.dx_ccbe_Statuses.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_ccbe_Statuses.Size = New System.Drawing.Size(528, 20)
        Me.dx_ccbe_Statuses.StyleController = Me.LayoutControl
        Me.dx_ccbe_Statuses.TabIndex = 12
        '
        'dx_cbe_Actions
        '
        Me.dx_cbe_Actions.Location = New System.Drawing.Point(77, 134)
        Me.dx_cbe_Actions.Name = "dx_cbe_Actions"
        Me.dx_cbe_Actions.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_cbe_Actions.Properties.EditValueChangedDelay = 500
        Me.dx_cbe_Actions.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_cbe_Actions.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_cbe_Actions.Size = New System.Drawing.Size(528, 20)
        Me.dx_cbe_Actions.StyleController = Me.LayoutControl
        Me.dx_cbe_Actions.TabIndex = 13
        '
        'dx_lcg_Options
        '
        Me.dx_lcg_Options.CaptionImageOptions.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.dx_lcg_Options.CaptionImageOptions.SvgImage = CType(resources.GetObject("dx_lcg_Options.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_lcg_Options.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        Me.dx_lcg_Options.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_lcg_Options.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.dx_lcg_Options.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Actions, Me.dx_lci_Years, Me.dx_lci_Statuses, Me.dx_lci_DateFrom, Me.dx_lci_DateTo, Me.dc_lci_Target})
        Me.dx_lcg_Options.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.dx_lcg_Options.Location = New System.Drawing.Point(0, 70)
        Me.dx_lcg_Options.Name = "dx_lcg_Options"
        Me.dx_lcg_Options.OptionsItemText.TextAlignMode = CType(1, DevExpress.XtraLayout.TextAlignModeGroup)
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition3.Width = 100.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition4.Width = 100.0R
        Me.dx_lcg_Options.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition3, ColumnDefinition4})
        RowDefinition6.Height = 24.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 24.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition8.Height = 24.0R
        RowDefinition8.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition9.Height = 24.0R
        RowDefinition9.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition10.Height = 24.0R
        RowDefinition10.SizeType = System.Windows.Forms.SizeType.AutoSize
        Me.dx_lcg_Options.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition6, RowDefinition7, RowDefinition8, RowDefinition9, RowDefinition10})
        Me.dx_lcg_Options.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lcg_Options.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lcg_Options.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.dx_lcg_Options.ShowInCustomizationForm = False
        Me.dx_lcg_Options.Size = New System.Drawing.Size(600, 151)
        Me.dx_lcg_Options.Text = "Επιλογές"
        '
        'dx_lci_Actions
        '
        Me.dx_lci_Actions.Control = Me.dx_cbe_Actions
        Me.dx_lci_Actions.CustomizationFormText = "Εργασία"
        Me.dx_lci_Actions.Enabled = False
        Me.dx_lci_Actions.Location = New System.Drawing.Point(0, 24)
        Me.dx_lci_Actions.Name = "dx_lci_Actions"
        Me.dx_lci_Actions.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Actions.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_Actions.Size = New System.Drawing.Size(594, 24)
        Me.dx_lci_Actions.Text = "Εργασία"
        Me.dx_lci_Actions.TextSize = New System.Drawing.Size(58, 13)
        '
        'dx_lci_Years
        '
        Me.dx_lci_Years.Control = Me.dx_ccbe_Years
        Me.dx_lci_Years.Enabled = False
        Me.dx_lci_Years.Location = New System.Drawing.Point(0, 48)
        Me.dx_lci_Years.Name = "dx_lci_Years"
        Me.dx_lci_Years.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Years.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_Years.Size = New System.Drawing.Size(594, 24)
        Me.dx_lci_Years.Text = "Ετη"
        Me.dx_lci_Years.TextSize = New System.Drawing.Size(58, 13)
        '
        'dx_lci_Statuses
        '
        Me.dx_lci_Statuses.Control = Me.dx_ccbe_Statuses
        Me.dx_lci_Statuses.Enabled = False
        Me.dx_lci_Statuses.Location = New System.Drawing.Point(0, 96)
        Me.dx_lci_Statuses.Name = "dx_lci_Statuses"
        Me.dx_lci_Statuses.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Statuses.OptionsTableLayoutItem.RowIndex = 4
        Me.dx_lci_Statuses.Size = New System.Drawing.Size(594, 24)
        Me.dx_lci_Statuses.Text = "Καταστάσεις"
        Me.dx_lci_Statuses.TextSize = New System.Drawing.Size(58, 13)
        '
        'dx_lci_DateFrom
        '
        Me.dx_lci_DateFrom.Control = Me.dx_de_From
        Me.dx_lci_DateFrom.Enabled = False
        Me.dx_lci_DateFrom.Location = New System.Drawing.Point(0, 72)
        Me.dx_lci_DateFrom.Name = "dx_lci_DateFrom"
        Me.dx_lci_DateFrom.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_lci_DateFrom.Size = New System.Drawing.Size(297, 24)
        Me.dx_lci_DateFrom.Text = "Από"
        Me.dx_lci_DateFrom.TextSize = New System.Drawing.Size(58, 13)
        '
        'dx_de_From
        '
        Me.dx_de_From.EditValue = Nothing
        Me.dx_de_From.Location = New System.Drawing.Point(77, 182)
        Me.dx_de_From.Name = "dx_de_From"
        Me.dx_de_From.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_de_From.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_de_From.Size = New System.Drawing.Size(231, 20)
        Me.dx_de_From.StyleController = Me.LayoutControl
        Me.dx_de_From.TabIndex = 14
        '
        'dx_lci_DateTo
        '
        Me.dx_lci_DateTo.Control = Me.dx_de_to
        Me.dx_lci_DateTo.Enabled = False
        Me.dx_lci_DateTo.Location = New System.Drawing.Point(297, 72)
        Me.dx_lci_DateTo.Name = "dx_lci_DateTo"
        Me.dx_lci_DateTo.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_DateTo.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_lci_DateTo.Size = New System.Drawing.Size(297, 24)
        Me.dx_lci_DateTo.Text = "Εως"
        Me.dx_lci_DateTo.TextSize = New System.Drawing.Size(58, 13)
        '
        'dx_de_to
        '
        Me.dx_de_to.EditValue = Nothing
        Me.dx_de_to.Location = New System.Drawing.Point(374, 182)
        Me.dx_de_to.Name = "dx_de_to"
        Me.dx_de_to.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_de_to.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_de_to.Size = New System.Drawing.Size(231, 20)
        Me.dx_de_to.StyleController = Me.LayoutControl
        Me.dx_de_to.TabIndex = 15
        '
        'dc_lci_Target
        '
        Me.dc_lci_Target.Control = Me.dx_cbe_Target
        Me.dc_lci_Target.Location = New System.Drawing.Point(0, 0)
        Me.dc_lci_Target.Name = "dc_lci_Target"
        Me.dc_lci_Target.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dc_lci_Target.Size = New System.Drawing.Size(594, 24)
        Me.dc_lci_Target.Text = "Πίνακας"
        Me.dc_lci_Target.TextSize = New System.Drawing.Size(58, 13)
        '
        'dx_cbe_Target
        '
        Me.dx_cbe_Target.Location = New System.Drawing.Point(77, 110)
        Me.dx_cbe_Target.Name = "dx_cbe_Target"
        Me.dx_cbe_Target.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_cbe_Target.Properties.EditValueChangedDelay = 500
        Me.dx_cbe_Target.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_cbe_Target.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_cbe_Target.Size = New System.Drawing.Size(528, 20)
        Me.dx_cbe_Target.StyleController = Me.LayoutControl
        Me.dx_cbe_Target.TabIndex = 16
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.dx_pbc_Progress
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 221)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem4.OptionsTableLayoutItem.RowIndex = 2
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(600, 30)
        Me.LayoutControlItem4.Text = "Πρόοδος"
        Me.LayoutControlItem4.TextLocation = CType(3, DevExpress.Utils.Locations)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.dx_sb_Ok
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 251)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.OptionsTableLayoutItem.RowIndex = 3
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(300, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.SimpleButton1
        Me.LayoutControlItem6.Location = New System.Drawing.Point(300, 251)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem6.OptionsTableLayoutItem.RowIndex = 3
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(300, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'uc_CleanStorage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_CleanStorage"
        Me.Size = New System.Drawing.Size(620, 350)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_pbc_Progress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_hcc_Caption, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Caption, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ccbe_Years.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ccbe_Statuses.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_cbe_Actions.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_Options, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Actions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Years, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Statuses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_DateFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_de_From.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_de_From.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_DateTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_de_to.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_de_to.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dc_lci_Target, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_cbe_Target.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dx_sb_Ok As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_pbc_Progress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_hcc_Caption As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents dx_lci_Caption As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_cbe_Actions As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dx_ccbe_Statuses As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents dx_ccbe_Years As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents dx_lcg_Options As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dx_lci_Actions As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Statuses As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Years As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_de_to As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dx_de_From As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dx_lci_DateFrom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_DateTo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_cbe_Target As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dc_lci_Target As DevExpress.XtraLayout.LayoutControlItem

End Class
