<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_UpdatePrices
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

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
        Me.dx_rg_Period = New DevExpress.XtraEditors.RangeControl()
        Me.DateTimeChartRangeControlClient1 = New DevExpress.XtraEditors.DateTimeChartRangeControlClient()
        Me.dx_pbc_progress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.dx_lci_Progress = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sb_Update = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_lci_Do = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Period = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_ccbe_Seasons = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.dx_lci_Seasons = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_ccbe_Categories = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.dx_lci_Categories = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_rg_Actions = New DevExpress.XtraEditors.RadioGroup()
        Me.dx_lci_Actions = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_ts_Keep = New DevExpress.XtraEditors.ToggleSwitch()
        Me.dx_lci_Keeping = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_ts_Check = New DevExpress.XtraEditors.ToggleSwitch()
        Me.dx_lci_Check = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lcg_Actions = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.dx_lcg_Filters = New DevExpress.XtraLayout.LayoutControlGroup()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_rg_Period, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTimeChartRangeControlClient1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_pbc_progress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Progress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Do, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Period, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ccbe_Seasons.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Seasons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ccbe_Categories.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Categories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_rg_Actions.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Actions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ts_Keep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Keeping, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ts_Check.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Check, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_Actions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_Filters, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_ts_Check)
        Me.LayoutControl.Controls.Add(Me.dx_ts_Keep)
        Me.LayoutControl.Controls.Add(Me.dx_rg_Actions)
        Me.LayoutControl.Controls.Add(Me.dx_ccbe_Categories)
        Me.LayoutControl.Controls.Add(Me.dx_ccbe_Seasons)
        Me.LayoutControl.Controls.Add(Me.dx_rg_Period)
        Me.LayoutControl.Controls.Add(Me.dx_sb_Update)
        Me.LayoutControl.Controls.Add(Me.dx_pbc_progress)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(383, -530, 710, 620)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsCustomizationForm.SnapMode = DevExpress.Utils.Controls.SnapMode.All
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInGroups
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(700, 384)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Progress, Me.dx_lci_Do, Me.dx_lcg_Actions, Me.dx_lcg_Filters})
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        Me.LayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup.Size = New System.Drawing.Size(700, 384)
        '
        'dx_rg_Period
        '
        Me.dx_rg_Period.AnimateOnDataChange = True
        Me.dx_rg_Period.Client = Me.DateTimeChartRangeControlClient1
        Me.dx_rg_Period.Location = New System.Drawing.Point(15, 120)
        Me.dx_rg_Period.Name = "dx_rg_Period"
        Me.dx_rg_Period.Size = New System.Drawing.Size(670, 128)
        Me.dx_rg_Period.StyleController = Me.LayoutControl
        Me.dx_rg_Period.TabIndex = 11
        Me.dx_rg_Period.Text = "RangeControl1"
        '
        'DateTimeChartRangeControlClient1
        '
        '
        'dx_pbc_progress
        '
        Me.dx_pbc_progress.Location = New System.Drawing.Point(7, 301)
        Me.dx_pbc_progress.Name = "dx_pbc_progress"
        Me.dx_pbc_progress.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_pbc_progress.Properties.ShowTitle = True
        Me.dx_pbc_progress.Size = New System.Drawing.Size(686, 36)
        Me.dx_pbc_progress.StyleController = Me.LayoutControl
        Me.dx_pbc_progress.TabIndex = 4
        '
        'dx_lci_Progress
        '
        Me.dx_lci_Progress.Control = Me.dx_pbc_progress
        Me.dx_lci_Progress.Location = New System.Drawing.Point(0, 294)
        Me.dx_lci_Progress.MaxSize = New System.Drawing.Size(0, 40)
        Me.dx_lci_Progress.MinSize = New System.Drawing.Size(54, 40)
        Me.dx_lci_Progress.Name = "dx_lci_Progress"
        Me.dx_lci_Progress.OptionsTableLayoutItem.RowIndex = 7
        Me.dx_lci_Progress.Size = New System.Drawing.Size(690, 40)
        Me.dx_lci_Progress.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Progress.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Progress.TextVisible = False
        '
        'dx_sb_Update
        '
        Me.dx_sb_Update.Location = New System.Drawing.Point(7, 341)
        Me.dx_sb_Update.Name = "dx_sb_Update"
        Me.dx_sb_Update.Size = New System.Drawing.Size(686, 36)
        Me.dx_sb_Update.StyleController = Me.LayoutControl
        Me.dx_sb_Update.TabIndex = 6
        Me.dx_sb_Update.TabStop = False
        Me.dx_sb_Update.Text = "Ενημέρωση"
        '
        'dx_lci_Do
        '
        Me.dx_lci_Do.Control = Me.dx_sb_Update
        Me.dx_lci_Do.Location = New System.Drawing.Point(0, 334)
        Me.dx_lci_Do.MaxSize = New System.Drawing.Size(0, 40)
        Me.dx_lci_Do.MinSize = New System.Drawing.Size(83, 40)
        Me.dx_lci_Do.Name = "dx_lci_Do"
        Me.dx_lci_Do.OptionsTableLayoutItem.RowIndex = 9
        Me.dx_lci_Do.Size = New System.Drawing.Size(690, 40)
        Me.dx_lci_Do.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Do.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Do.TextVisible = False
        '
        'dx_lci_Period
        '
        Me.dx_lci_Period.Control = Me.dx_rg_Period
        Me.dx_lci_Period.Location = New System.Drawing.Point(0, 24)
        Me.dx_lci_Period.Name = "dx_lci_Period"
        Me.dx_lci_Period.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_Period.Size = New System.Drawing.Size(674, 132)
        Me.dx_lci_Period.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Period.TextVisible = False
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 156)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.OptionsTableLayoutItem.RowIndex = 1
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(674, 17)
        Me.SimpleLabelItem2.Text = " "
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(3, 13)
        '
        'dx_ccbe_Seasons
        '
        Me.dx_ccbe_Seasons.Location = New System.Drawing.Point(36, 96)
        Me.dx_ccbe_Seasons.Name = "dx_ccbe_Seasons"
        Me.dx_ccbe_Seasons.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dx_ccbe_Seasons.Properties.EditValueChangedDelay = 500
        Me.dx_ccbe_Seasons.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_ccbe_Seasons.Size = New System.Drawing.Size(649, 20)
        Me.dx_ccbe_Seasons.StyleController = Me.LayoutControl
        Me.dx_ccbe_Seasons.TabIndex = 12
        '
        'dx_lci_Seasons
        '
        Me.dx_lci_Seasons.Control = Me.dx_ccbe_Seasons
        Me.dx_lci_Seasons.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_Seasons.Name = "dx_lci_Seasons"
        Me.dx_lci_Seasons.OptionsTableLayoutItem.RowIndex = 4
        Me.dx_lci_Seasons.Size = New System.Drawing.Size(674, 24)
        Me.dx_lci_Seasons.Text = "Ετη"
        Me.dx_lci_Seasons.TextSize = New System.Drawing.Size(17, 13)
        '
        'dx_ccbe_Categories
        '
        Me.dx_ccbe_Categories.Location = New System.Drawing.Point(72, 269)
        Me.dx_ccbe_Categories.Name = "dx_ccbe_Categories"
        Me.dx_ccbe_Categories.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dx_ccbe_Categories.Size = New System.Drawing.Size(613, 20)
        Me.dx_ccbe_Categories.StyleController = Me.LayoutControl
        Me.dx_ccbe_Categories.TabIndex = 13
        '
        'dx_lci_Categories
        '
        Me.dx_lci_Categories.Control = Me.dx_ccbe_Categories
        Me.dx_lci_Categories.Location = New System.Drawing.Point(0, 173)
        Me.dx_lci_Categories.Name = "dx_lci_Categories"
        Me.dx_lci_Categories.OptionsTableLayoutItem.RowIndex = 5
        Me.dx_lci_Categories.Size = New System.Drawing.Size(674, 24)
        Me.dx_lci_Categories.Text = "Κατηγορίες"
        Me.dx_lci_Categories.TextSize = New System.Drawing.Size(53, 13)
        '
        'dx_rg_Actions
        '
        Me.dx_rg_Actions.Location = New System.Drawing.Point(74, 33)
        Me.dx_rg_Actions.Name = "dx_rg_Actions"
        Me.dx_rg_Actions.Properties.Columns = 2
        Me.dx_rg_Actions.Properties.ItemHorzAlignment = DevExpress.XtraEditors.RadioItemHorzAlignment.Near
        Me.dx_rg_Actions.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CShort((1)), "Ολα"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CShort((2)), "Μηδενικά")})
        Me.dx_rg_Actions.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        Me.dx_rg_Actions.Size = New System.Drawing.Size(120, 25)
        Me.dx_rg_Actions.StyleController = Me.LayoutControl
        Me.dx_rg_Actions.TabIndex = 14
        '
        'dx_lci_Actions
        '
        Me.dx_lci_Actions.Control = Me.dx_rg_Actions
        Me.dx_lci_Actions.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_Actions.MaxSize = New System.Drawing.Size(0, 29)
        Me.dx_lci_Actions.MinSize = New System.Drawing.Size(140, 29)
        Me.dx_lci_Actions.Name = "dx_lci_Actions"
        Me.dx_lci_Actions.Size = New System.Drawing.Size(183, 29)
        Me.dx_lci_Actions.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Actions.Text = "Ενημέρωση"
        Me.dx_lci_Actions.TextSize = New System.Drawing.Size(55, 13)
        '
        'dx_ts_Keep
        '
        Me.dx_ts_Keep.Location = New System.Drawing.Point(374, 33)
        Me.dx_ts_Keep.Name = "dx_ts_Keep"
        Me.dx_ts_Keep.Properties.EditValueChangedDelay = 500
        Me.dx_ts_Keep.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_ts_Keep.Properties.OffText = "Off"
        Me.dx_ts_Keep.Properties.OnText = "On"
        Me.dx_ts_Keep.Size = New System.Drawing.Size(90, 24)
        Me.dx_ts_Keep.StyleController = Me.LayoutControl
        Me.dx_ts_Keep.TabIndex = 15
        '
        'dx_lci_Keeping
        '
        Me.dx_lci_Keeping.Control = Me.dx_ts_Keep
        Me.dx_lci_Keeping.Location = New System.Drawing.Point(273, 0)
        Me.dx_lci_Keeping.MaxSize = New System.Drawing.Size(0, 28)
        Me.dx_lci_Keeping.MinSize = New System.Drawing.Size(180, 28)
        Me.dx_lci_Keeping.Name = "dx_lci_Keeping"
        Me.dx_lci_Keeping.Size = New System.Drawing.Size(180, 29)
        Me.dx_lci_Keeping.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Keeping.Text = "Χρέωση Φύλαξης"
        Me.dx_lci_Keeping.TextSize = New System.Drawing.Size(82, 13)
        '
        'dx_ts_Check
        '
        Me.dx_ts_Check.Location = New System.Drawing.Point(512, 33)
        Me.dx_ts_Check.Name = "dx_ts_Check"
        Me.dx_ts_Check.Properties.EditValueChangedDelay = 500
        Me.dx_ts_Check.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_ts_Check.Properties.OffText = "Off"
        Me.dx_ts_Check.Properties.OnText = "On"
        Me.dx_ts_Check.Size = New System.Drawing.Size(173, 24)
        Me.dx_ts_Check.StyleController = Me.LayoutControl
        Me.dx_ts_Check.TabIndex = 16
        '
        'dx_lci_Check
        '
        Me.dx_lci_Check.Control = Me.dx_ts_Check
        Me.dx_lci_Check.Location = New System.Drawing.Point(453, 0)
        Me.dx_lci_Check.MaxSize = New System.Drawing.Size(0, 28)
        Me.dx_lci_Check.MinSize = New System.Drawing.Size(180, 28)
        Me.dx_lci_Check.Name = "dx_lci_Check"
        Me.dx_lci_Check.Size = New System.Drawing.Size(221, 29)
        Me.dx_lci_Check.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Check.Text = "Ελεγχος"
        Me.dx_lci_Check.TextSize = New System.Drawing.Size(40, 13)
        '
        'dx_lcg_Actions
        '
        Me.dx_lcg_Actions.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Actions, Me.dx_lci_Keeping, Me.dx_lci_Check, Me.EmptySpaceItem1})
        Me.dx_lcg_Actions.Location = New System.Drawing.Point(0, 0)
        Me.dx_lcg_Actions.Name = "dx_lcg_Actions"
        Me.dx_lcg_Actions.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.dx_lcg_Actions.Size = New System.Drawing.Size(690, 63)
        Me.dx_lcg_Actions.Text = "Ενέργειες"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(183, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(90, 29)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'dx_lcg_Filters
        '
        Me.dx_lcg_Filters.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Seasons, Me.dx_lci_Categories, Me.dx_lci_Period, Me.SimpleLabelItem2})
        Me.dx_lcg_Filters.Location = New System.Drawing.Point(0, 63)
        Me.dx_lcg_Filters.Name = "dx_lcg_Filters"
        Me.dx_lcg_Filters.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.dx_lcg_Filters.Size = New System.Drawing.Size(690, 231)
        Me.dx_lcg_Filters.Text = "Επιλογές"
        '
        'uc_UpdatePrices
        '
        Me.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_UpdatePrices"
        Me.Size = New System.Drawing.Size(700, 384)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_rg_Period, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTimeChartRangeControlClient1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_pbc_progress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Progress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Do, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Period, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ccbe_Seasons.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Seasons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ccbe_Categories.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Categories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_rg_Actions.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Actions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ts_Keep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Keeping, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ts_Check.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Check, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_Actions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_Filters, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dx_sb_Update As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_pbc_progress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents dx_lci_Progress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Do As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_rg_Period As DevExpress.XtraEditors.RangeControl
    Friend WithEvents dx_lci_Period As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DateTimeChartRangeControlClient1 As DevExpress.XtraEditors.DateTimeChartRangeControlClient
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_ccbe_Seasons As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents dx_lci_Seasons As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_ccbe_Categories As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents dx_lci_Categories As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_rg_Actions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents dx_lci_Actions As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_ts_Check As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents dx_ts_Keep As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents dx_lci_Keeping As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Check As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lcg_Actions As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dx_lcg_Filters As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
