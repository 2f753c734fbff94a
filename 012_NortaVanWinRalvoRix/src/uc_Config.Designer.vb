<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_Config
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.dx_be_FaconFile = New DevExpress.XtraEditors.ButtonEdit()
        Me.DatabasePathEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.FaconGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.FaconFileItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DataGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_lci_DB_Database = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.dx_spe_Channel = New DevExpress.XtraEditors.SpinEdit()
        Me.TimerIntervalEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.FontSizeEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.dx_te_UI_Theme = New DevExpress.XtraEditors.TextEdit()
        Me.FontNameEdit = New DevExpress.XtraEditors.FontEdit()
        Me.ThemeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FontNameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FontSizeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ChannelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TimerIntervalItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.dx_be_FaconFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatabasePathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FaconGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FaconFileItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_DB_Database, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_spe_Channel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimerIntervalEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FontSizeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_UI_Theme.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FontNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThemeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FontNameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FontSizeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChannelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimerIntervalItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_spe_Channel)
        Me.LayoutControl.Controls.Add(Me.TimerIntervalEdit)
        Me.LayoutControl.Controls.Add(Me.FontSizeEdit)
        Me.LayoutControl.Controls.Add(Me.dx_te_UI_Theme)
        Me.LayoutControl.Controls.Add(Me.FontNameEdit)
        Me.LayoutControl.Controls.Add(Me.dx_be_FaconFile)
        Me.LayoutControl.Controls.Add(Me.DatabasePathEdit)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(948, 428, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(830, 482)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'dx_be_FaconFile
        '
        Me.dx_be_FaconFile.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "FaconFile", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dx_be_FaconFile.EditValue = ""
        Me.dx_be_FaconFile.Location = New System.Drawing.Point(122, 186)
        Me.dx_be_FaconFile.Name = "dx_be_FaconFile"
        Me.dx_be_FaconFile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dx_be_FaconFile.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_be_FaconFile.Size = New System.Drawing.Size(448, 20)
        Me.dx_be_FaconFile.StyleController = Me.LayoutControl
        Me.dx_be_FaconFile.TabIndex = 7
        '
        'DatabasePathEdit
        '
        Me.DatabasePathEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "DB_Local", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DatabasePathEdit.EditValue = ""
        Me.DatabasePathEdit.Location = New System.Drawing.Point(122, 279)
        Me.DatabasePathEdit.Name = "dx_be_DB_Database"
        Me.DatabasePathEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DatabasePathEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.DatabasePathEdit.Size = New System.Drawing.Size(448, 20)
        Me.DatabasePathEdit.StyleController = Me.LayoutControl
        Me.DatabasePathEdit.TabIndex = 9
        '
        'RootGroup
        '
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.FaconGroup, Me.DataGroup, Me.EmptySpaceItem2})
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(854, 465)
        Me.RootGroup.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ThemeItem, Me.FontNameItem, Me.FontSizeItem})
        Me.LayoutControlGroup1.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Flow
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(834, 117)
        Me.LayoutControlGroup1.StartNewLine = True
        Me.LayoutControlGroup1.Text = "Γενικές ρυθμίσεις"
        '
        'FaconGroup
        '
        Me.FaconGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ChannelItem, Me.FaconFileItem, Me.TimerIntervalItem})
        Me.FaconGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Flow
        Me.FaconGroup.Location = New System.Drawing.Point(0, 117)
        Me.FaconGroup.Name = "dx_lcg_Facon"
        Me.FaconGroup.Size = New System.Drawing.Size(834, 117)
        Me.FaconGroup.StartNewLine = True
        Me.FaconGroup.Text = "Ρυθμίσεις PLC"
        '
        'FaconFileItem
        '
        Me.FaconFileItem.Control = Me.dx_be_FaconFile
        Me.FaconFileItem.Location = New System.Drawing.Point(0, 24)
        Me.FaconFileItem.Name = "dx_lci_FaconFile"
        Me.FaconFileItem.Size = New System.Drawing.Size(550, 24)
        Me.FaconFileItem.Text = "Αρχείο ρυθμίσεων"
        Me.FaconFileItem.TextSize = New System.Drawing.Size(86, 13)
        '
        'DataGroup
        '
        Me.DataGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_DB_Database})
        Me.DataGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Flow
        Me.DataGroup.Location = New System.Drawing.Point(0, 234)
        Me.DataGroup.Name = "dx_lcg_Data"
        Me.DataGroup.Size = New System.Drawing.Size(834, 69)
        Me.DataGroup.StartNewLine = True
        Me.DataGroup.Text = "Δεδομένα"
        '
        'dx_lci_DB_Database
        '
        Me.dx_lci_DB_Database.Control = Me.DatabasePathEdit
        Me.dx_lci_DB_Database.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_DB_Database.Name = "dx_lci_DB_Database"
        Me.dx_lci_DB_Database.Size = New System.Drawing.Size(550, 24)
        Me.dx_lci_DB_Database.Text = "Βάση δεδομένων"
        Me.dx_lci_DB_Database.TextSize = New System.Drawing.Size(86, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 303)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(834, 142)
        '
        'dx_spe_Channel
        '
        Me.dx_spe_Channel.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "Channels", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dx_spe_Channel.EditValue = My.MySettings.Default.Channels
        Me.dx_spe_Channel.Location = New System.Drawing.Point(122, 162)
        Me.dx_spe_Channel.Name = "dx_spe_Channel"
        Me.dx_spe_Channel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_spe_Channel.Size = New System.Drawing.Size(708, 20)
        Me.dx_spe_Channel.StyleController = Me.LayoutControl
        Me.dx_spe_Channel.TabIndex = 10
        '
        'TimerIntervalEdit
        '
        Me.TimerIntervalEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "TimerInterval", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TimerIntervalEdit.EditValue = My.MySettings.Default.TimerInterval
        Me.TimerIntervalEdit.Location = New System.Drawing.Point(122, 210)
        Me.TimerIntervalEdit.Name = "dx_se_TimerInterval"
        Me.TimerIntervalEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TimerIntervalEdit.Properties.MaxValue = New Decimal(New Integer() {60, 0, 0, 0})
        Me.TimerIntervalEdit.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TimerIntervalEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.TimerIntervalEdit.Size = New System.Drawing.Size(73, 20)
        Me.TimerIntervalEdit.StyleController = Me.LayoutControl
        Me.TimerIntervalEdit.TabIndex = 8
        '
        'FontSizeEdit
        '
        Me.FontSizeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "UI_FontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FontSizeEdit.EditValue = My.MySettings.Default.UI_FontSize
        Me.FontSizeEdit.Enabled = False
        Me.FontSizeEdit.Location = New System.Drawing.Point(122, 93)
        Me.FontSizeEdit.Name = "dx_spin_UI_FontSize"
        Me.FontSizeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FontSizeEdit.Properties.MaxValue = New Decimal(New Integer() {16, 0, 0, 0})
        Me.FontSizeEdit.Properties.MinValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.FontSizeEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.FontSizeEdit.Size = New System.Drawing.Size(73, 20)
        Me.FontSizeEdit.StyleController = Me.LayoutControl
        Me.FontSizeEdit.TabIndex = 6
        '
        'dx_te_UI_Theme
        '
        Me.dx_te_UI_Theme.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "UI_Theme", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dx_te_UI_Theme.EditValue = My.MySettings.Default.UI_Theme
        Me.dx_te_UI_Theme.Enabled = False
        Me.dx_te_UI_Theme.Location = New System.Drawing.Point(122, 45)
        Me.dx_te_UI_Theme.Name = "dx_te_UI_Theme"
        Me.dx_te_UI_Theme.Size = New System.Drawing.Size(448, 20)
        Me.dx_te_UI_Theme.StyleController = Me.LayoutControl
        Me.dx_te_UI_Theme.TabIndex = 4
        '
        'FontNameEdit
        '
        Me.FontNameEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "UI_FontName", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FontNameEdit.EditValue = My.MySettings.Default.UI_FontName
        Me.FontNameEdit.Enabled = False
        Me.FontNameEdit.Location = New System.Drawing.Point(122, 69)
        Me.FontNameEdit.Name = "dx_fe_UI_FontName"
        Me.FontNameEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FontNameEdit.Size = New System.Drawing.Size(448, 20)
        Me.FontNameEdit.StyleController = Me.LayoutControl
        Me.FontNameEdit.TabIndex = 5
        '
        'ThemeItem
        '
        Me.ThemeItem.Control = Me.dx_te_UI_Theme
        Me.ThemeItem.Location = New System.Drawing.Point(0, 0)
        Me.ThemeItem.Name = "dx_lci_UI_Theme"
        Me.ThemeItem.Size = New System.Drawing.Size(550, 24)
        Me.ThemeItem.Text = "Εμφάνιση"
        Me.ThemeItem.TextSize = New System.Drawing.Size(86, 13)
        '
        'FontNameItem
        '
        Me.FontNameItem.Control = Me.FontNameEdit
        Me.FontNameItem.Location = New System.Drawing.Point(0, 24)
        Me.FontNameItem.Name = "dx_lci_UI_FontName"
        Me.FontNameItem.Size = New System.Drawing.Size(550, 24)
        Me.FontNameItem.StartNewLine = True
        Me.FontNameItem.Text = "Γραμματοσειρά"
        Me.FontNameItem.TextSize = New System.Drawing.Size(86, 13)
        '
        'FontSizeItem
        '
        Me.FontSizeItem.Control = Me.FontSizeEdit
        Me.FontSizeItem.Location = New System.Drawing.Point(0, 48)
        Me.FontSizeItem.Name = "dx_lci_UI_FontSize"
        Me.FontSizeItem.Size = New System.Drawing.Size(175, 24)
        Me.FontSizeItem.StartNewLine = True
        Me.FontSizeItem.Text = "Μέγεθος κειμένου"
        Me.FontSizeItem.TextSize = New System.Drawing.Size(86, 13)
        '
        'ChannelItem
        '
        Me.ChannelItem.Control = Me.dx_spe_Channel
        Me.ChannelItem.Location = New System.Drawing.Point(0, 0)
        Me.ChannelItem.Name = "LayoutControlItem1"
        Me.ChannelItem.Size = New System.Drawing.Size(810, 24)
        Me.ChannelItem.Text = "Κανάλι"
        Me.ChannelItem.TextSize = New System.Drawing.Size(86, 13)
        '
        'TimerIntervalItem
        '
        Me.TimerIntervalItem.Control = Me.TimerIntervalEdit
        Me.TimerIntervalItem.Location = New System.Drawing.Point(0, 48)
        Me.TimerIntervalItem.Name = "dx_lci_TimerInterval"
        Me.TimerIntervalItem.Size = New System.Drawing.Size(175, 24)
        Me.TimerIntervalItem.StartNewLine = True
        Me.TimerIntervalItem.Text = "Χρόνος"
        Me.TimerIntervalItem.TextSize = New System.Drawing.Size(86, 13)
        '
        'uc_Config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "uc_Config"
        Me.Size = New System.Drawing.Size(830, 482)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.dx_be_FaconFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatabasePathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FaconGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FaconFileItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_DB_Database, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_spe_Channel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimerIntervalEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FontSizeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_UI_Theme.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FontNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThemeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FontNameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FontSizeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChannelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimerIntervalItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dx_te_UI_Theme As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ThemeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FontNameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FontSizeEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents FontNameEdit As DevExpress.XtraEditors.FontEdit
    Friend WithEvents FontSizeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TimerIntervalEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents FaconGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FaconFileItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TimerIntervalItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DataGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dx_lci_DB_Database As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents dx_be_FaconFile As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents DatabasePathEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents dx_spe_Channel As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ChannelItem As DevExpress.XtraLayout.LayoutControlItem

End Class
