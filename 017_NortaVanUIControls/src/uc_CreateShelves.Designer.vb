<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_CreateShelves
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
        Dim ColumnDefinition5 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition6 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition7 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition8 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.dx_sp_From = New DevExpress.XtraEditors.SpinEdit()
        Me.dx_lci_From = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sp_To = New DevExpress.XtraEditors.SpinEdit()
        Me.dx_lci_To = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_ccbe_Letters = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.dx_lci_Letters = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ProgressBarControl = New DevExpress.XtraEditors.ProgressBarControl()
        Me.dx_progress = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sb_Create = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_lci_Create = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sb_Cancel = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_lci_Cancel = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Digits = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sp_Digits = New DevExpress.XtraEditors.SpinEdit()
        Me.dx_gle_Warehouse = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_gle_Floor = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sp_From.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_From, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sp_To.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_To, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ccbe_Letters.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Letters, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_progress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Create, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Cancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Digits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sp_Digits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_gle_Warehouse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_gle_Floor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_gle_Floor)
        Me.LayoutControl.Controls.Add(Me.dx_gle_Warehouse)
        Me.LayoutControl.Controls.Add(Me.dx_sb_Cancel)
        Me.LayoutControl.Controls.Add(Me.dx_sb_Create)
        Me.LayoutControl.Controls.Add(Me.ProgressBarControl)
        Me.LayoutControl.Controls.Add(Me.dx_ccbe_Letters)
        Me.LayoutControl.Controls.Add(Me.dx_sp_To)
        Me.LayoutControl.Controls.Add(Me.dx_sp_From)
        Me.LayoutControl.Controls.Add(Me.dx_sp_Digits)
        Me.LayoutControl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(496, 81, 600, 500)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AutoSize
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(700, 320)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_From, Me.dx_lci_To, Me.dx_lci_Letters, Me.dx_progress, Me.dx_lci_Create, Me.dx_lci_Cancel, Me.dx_lci_Digits, Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.LayoutControlGroup.OptionsItemText.TextToControlDistance = 4
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 50.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition2.Width = 60.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition3.Width = 129.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition4.Width = 129.0R
        ColumnDefinition5.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition5.Width = 257.0R
        ColumnDefinition6.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition6.Width = 50.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3, ColumnDefinition4, ColumnDefinition5, ColumnDefinition6})
        RowDefinition1.Height = 50.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition2.Height = 53.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 53.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 20.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 41.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 20.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 41.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition8.Height = 50.0R
        RowDefinition8.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6, RowDefinition7, RowDefinition8})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(700, 320)
        '
        'dx_sp_From
        '
        Me.dx_sp_From.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dx_sp_From.Location = New System.Drawing.Point(124, 124)
        Me.dx_sp_From.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dx_sp_From.Name = "dx_sp_From"
        Me.dx_sp_From.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sp_From.Properties.Appearance.Options.UseFont = True
        Me.dx_sp_From.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_sp_From.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_sp_From.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_sp_From.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dx_sp_From.Properties.Mask.UseMaskAsDisplayFormat = True
        CType(Me.dx_sp_From.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n0")
        Me.dx_sp_From.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.dx_sp_From.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dx_sp_From.Size = New System.Drawing.Size(125, 26)
        Me.dx_sp_From.StyleController = Me.LayoutControl
        Me.dx_sp_From.TabIndex = 1
        '
        'dx_lci_From
        '
        Me.dx_lci_From.AllowHide = False
        Me.dx_lci_From.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lci_From.AppearanceItemCaption.Options.UseFont = True
        Me.dx_lci_From.Control = Me.dx_sp_From
        Me.dx_lci_From.Location = New System.Drawing.Point(112, 89)
        Me.dx_lci_From.Name = "dx_lci_From"
        Me.dx_lci_From.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_lci_From.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_From.Size = New System.Drawing.Size(129, 53)
        Me.dx_lci_From.Text = "Από"
        Me.dx_lci_From.TextLocation = DevExpress.Utils.Locations.Left
        Me.dx_lci_From.TextSize = New System.Drawing.Size(57, 19)
        '
        'dx_sp_To
        '
        Me.dx_sp_To.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dx_sp_To.Location = New System.Drawing.Point(253, 124)
        Me.dx_sp_To.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dx_sp_To.Name = "dx_sp_To"
        Me.dx_sp_To.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sp_To.Properties.Appearance.Options.UseFont = True
        Me.dx_sp_To.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_sp_To.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_sp_To.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_sp_To.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dx_sp_To.Properties.EditFormat.FormatString = "n0"
        Me.dx_sp_To.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dx_sp_To.Properties.Mask.UseMaskAsDisplayFormat = True
        CType(Me.dx_sp_To.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n0")
        Me.dx_sp_To.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.dx_sp_To.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dx_sp_To.Size = New System.Drawing.Size(125, 26)
        Me.dx_sp_To.StyleController = Me.LayoutControl
        Me.dx_sp_To.TabIndex = 2
        '
        'dx_lci_To
        '
        Me.dx_lci_To.AllowHide = False
        Me.dx_lci_To.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lci_To.AppearanceItemCaption.Options.UseFont = True
        Me.dx_lci_To.Control = Me.dx_sp_To
        Me.dx_lci_To.Location = New System.Drawing.Point(241, 89)
        Me.dx_lci_To.Name = "dx_lci_To"
        Me.dx_lci_To.OptionsTableLayoutItem.ColumnIndex = 3
        Me.dx_lci_To.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_To.Size = New System.Drawing.Size(129, 53)
        Me.dx_lci_To.Text = "Εως"
        Me.dx_lci_To.TextLocation = DevExpress.Utils.Locations.Left
        Me.dx_lci_To.TextSize = New System.Drawing.Size(57, 19)
        '
        'dx_ccbe_Letters
        '
        Me.dx_ccbe_Letters.EditValue = ""
        Me.dx_ccbe_Letters.Location = New System.Drawing.Point(382, 124)
        Me.dx_ccbe_Letters.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dx_ccbe_Letters.Name = "dx_ccbe_Letters"
        Me.dx_ccbe_Letters.Properties.AllowMultiSelect = True
        Me.dx_ccbe_Letters.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_ccbe_Letters.Properties.Appearance.Options.UseFont = True
        Me.dx_ccbe_Letters.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dx_ccbe_Letters.Size = New System.Drawing.Size(253, 26)
        Me.dx_ccbe_Letters.StyleController = Me.LayoutControl
        Me.dx_ccbe_Letters.TabIndex = 3
        '
        'dx_lci_Letters
        '
        Me.dx_lci_Letters.AllowHide = False
        Me.dx_lci_Letters.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lci_Letters.AppearanceItemCaption.Options.UseFont = True
        Me.dx_lci_Letters.Control = Me.dx_ccbe_Letters
        Me.dx_lci_Letters.Location = New System.Drawing.Point(370, 89)
        Me.dx_lci_Letters.Name = "dx_lci_Letters"
        Me.dx_lci_Letters.OptionsTableLayoutItem.ColumnIndex = 4
        Me.dx_lci_Letters.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_Letters.Size = New System.Drawing.Size(257, 53)
        Me.dx_lci_Letters.Text = "Επίπεδα"
        Me.dx_lci_Letters.TextLocation = DevExpress.Utils.Locations.Left
        Me.dx_lci_Letters.TextSize = New System.Drawing.Size(57, 19)
        '
        'ProgressBarControl
        '
        Me.ProgressBarControl.Location = New System.Drawing.Point(64, 174)
        Me.ProgressBarControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ProgressBarControl.Name = "ProgressBarControl"
        Me.ProgressBarControl.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ProgressBarControl.Properties.ShowTitle = True
        Me.ProgressBarControl.Size = New System.Drawing.Size(571, 37)
        Me.ProgressBarControl.StyleController = Me.LayoutControl
        Me.ProgressBarControl.TabIndex = 4
        '
        'dx_progress
        '
        Me.dx_progress.Control = Me.ProgressBarControl
        Me.dx_progress.Location = New System.Drawing.Point(52, 162)
        Me.dx_progress.MaxSize = New System.Drawing.Size(0, 41)
        Me.dx_progress.MinSize = New System.Drawing.Size(48, 41)
        Me.dx_progress.Name = "dx_progress"
        Me.dx_progress.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_progress.OptionsTableLayoutItem.ColumnSpan = 4
        Me.dx_progress.OptionsTableLayoutItem.RowIndex = 4
        Me.dx_progress.Size = New System.Drawing.Size(575, 41)
        Me.dx_progress.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_progress.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_progress.TextVisible = False
        '
        'dx_sb_Create
        '
        Me.dx_sb_Create.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sb_Create.Appearance.Options.UseFont = True
        Me.dx_sb_Create.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.dx_sb_Create.Location = New System.Drawing.Point(65, 235)
        Me.dx_sb_Create.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dx_sb_Create.Name = "dx_sb_Create"
        Me.dx_sb_Create.Size = New System.Drawing.Size(306, 37)
        Me.dx_sb_Create.StyleController = Me.LayoutControl
        Me.dx_sb_Create.TabIndex = 5
        Me.dx_sb_Create.TabStop = False
        Me.dx_sb_Create.Text = "Δημιουργία"
        '
        'dx_lci_Create
        '
        Me.dx_lci_Create.Control = Me.dx_sb_Create
        Me.dx_lci_Create.Location = New System.Drawing.Point(52, 223)
        Me.dx_lci_Create.MaxSize = New System.Drawing.Size(0, 41)
        Me.dx_lci_Create.MinSize = New System.Drawing.Size(68, 41)
        Me.dx_lci_Create.Name = "dx_lci_Create"
        Me.dx_lci_Create.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Create.OptionsTableLayoutItem.ColumnSpan = 3
        Me.dx_lci_Create.OptionsTableLayoutItem.RowIndex = 6
        Me.dx_lci_Create.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 9, 2, 2)
        Me.dx_lci_Create.Size = New System.Drawing.Size(318, 41)
        Me.dx_lci_Create.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Create.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Create.TextVisible = False
        '
        'dx_sb_Cancel
        '
        Me.dx_sb_Cancel.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sb_Cancel.Appearance.Options.UseFont = True
        Me.dx_sb_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.dx_sb_Cancel.Location = New System.Drawing.Point(389, 235)
        Me.dx_sb_Cancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dx_sb_Cancel.Name = "dx_sb_Cancel"
        Me.dx_sb_Cancel.Size = New System.Drawing.Size(245, 37)
        Me.dx_sb_Cancel.StyleController = Me.LayoutControl
        Me.dx_sb_Cancel.TabIndex = 6
        Me.dx_sb_Cancel.TabStop = False
        Me.dx_sb_Cancel.Text = "Ακυρο"
        '
        'dx_lci_Cancel
        '
        Me.dx_lci_Cancel.Control = Me.dx_sb_Cancel
        Me.dx_lci_Cancel.Location = New System.Drawing.Point(370, 223)
        Me.dx_lci_Cancel.MaxSize = New System.Drawing.Size(0, 41)
        Me.dx_lci_Cancel.MinSize = New System.Drawing.Size(45, 41)
        Me.dx_lci_Cancel.Name = "dx_lci_Cancel"
        Me.dx_lci_Cancel.OptionsTableLayoutItem.ColumnIndex = 4
        Me.dx_lci_Cancel.OptionsTableLayoutItem.RowIndex = 6
        Me.dx_lci_Cancel.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 3, 2, 2)
        Me.dx_lci_Cancel.Size = New System.Drawing.Size(257, 41)
        Me.dx_lci_Cancel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Cancel.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Cancel.TextVisible = False
        '
        'dx_lci_Digits
        '
        Me.dx_lci_Digits.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 10.8!)
        Me.dx_lci_Digits.AppearanceItemCaption.Options.UseFont = True
        Me.dx_lci_Digits.Control = Me.dx_sp_Digits
        Me.dx_lci_Digits.Location = New System.Drawing.Point(52, 89)
        Me.dx_lci_Digits.Name = "dx_lci_Digits"
        Me.dx_lci_Digits.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Digits.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_Digits.Size = New System.Drawing.Size(60, 53)
        Me.dx_lci_Digits.Text = "Ψηφία"
        Me.dx_lci_Digits.TextLocation = DevExpress.Utils.Locations.Left
        Me.dx_lci_Digits.TextSize = New System.Drawing.Size(57, 19)
        '
        'dx_sp_Digits
        '
        Me.dx_sp_Digits.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.dx_sp_Digits.Location = New System.Drawing.Point(64, 124)
        Me.dx_sp_Digits.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dx_sp_Digits.Name = "dx_sp_Digits"
        Me.dx_sp_Digits.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.8!)
        Me.dx_sp_Digits.Properties.Appearance.Options.UseFont = True
        Me.dx_sp_Digits.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_sp_Digits.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_sp_Digits.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_sp_Digits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dx_sp_Digits.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.dx_sp_Digits.Properties.MaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.dx_sp_Digits.Properties.MinValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.dx_sp_Digits.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_sp_Digits.Size = New System.Drawing.Size(56, 26)
        Me.dx_sp_Digits.StyleController = Me.LayoutControl
        Me.dx_sp_Digits.TabIndex = 0
        '
        'dx_gle_Warehouse
        '
        Me.dx_gle_Warehouse.Location = New System.Drawing.Point(64, 71)
        Me.dx_gle_Warehouse.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dx_gle_Warehouse.Name = "dx_gle_Warehouse"
        Me.dx_gle_Warehouse.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.8!)
        Me.dx_gle_Warehouse.Properties.Appearance.Options.UseFont = True
        Me.dx_gle_Warehouse.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dx_gle_Warehouse.Properties.PopupView = Me.GridLookUpEdit1View
        Me.dx_gle_Warehouse.Size = New System.Drawing.Size(314, 26)
        Me.dx_gle_Warehouse.StyleController = Me.LayoutControl
        Me.dx_gle_Warehouse.TabIndex = 7
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 10.8!)
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.dx_gle_Warehouse
        Me.LayoutControlItem1.Location = New System.Drawing.Point(52, 36)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnSpan = 3
        Me.LayoutControlItem1.OptionsTableLayoutItem.RowIndex = 1
        Me.LayoutControlItem1.Size = New System.Drawing.Size(318, 53)
        Me.LayoutControlItem1.Text = "Αποθήκη"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(57, 19)
        '
        'dx_gle_Floor
        '
        Me.dx_gle_Floor.Location = New System.Drawing.Point(382, 71)
        Me.dx_gle_Floor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dx_gle_Floor.Name = "dx_gle_Floor"
        Me.dx_gle_Floor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.8!)
        Me.dx_gle_Floor.Properties.Appearance.Options.UseFont = True
        Me.dx_gle_Floor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dx_gle_Floor.Properties.PopupView = Me.GridView1
        Me.dx_gle_Floor.Size = New System.Drawing.Size(253, 26)
        Me.dx_gle_Floor.StyleController = Me.LayoutControl
        Me.dx_gle_Floor.TabIndex = 8
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 10.8!)
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.dx_gle_Floor
        Me.LayoutControlItem2.Location = New System.Drawing.Point(370, 36)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.OptionsTableLayoutItem.ColumnIndex = 4
        Me.LayoutControlItem2.OptionsTableLayoutItem.RowIndex = 1
        Me.LayoutControlItem2.Size = New System.Drawing.Size(257, 53)
        Me.LayoutControlItem2.Text = "Οροφος"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(57, 19)
        '
        'uc_CreateShelves
        '
        Me.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "uc_CreateShelves"
        Me.Size = New System.Drawing.Size(700, 320)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sp_From.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_From, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sp_To.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_To, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ccbe_Letters.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Letters, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_progress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Create, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Cancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Digits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sp_Digits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_gle_Warehouse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_gle_Floor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dx_ccbe_Letters As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents dx_sp_To As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dx_sp_From As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dx_lci_From As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_To As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Letters As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_sb_Cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_sb_Create As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBarControl As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents dx_progress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Create As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Cancel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Digits As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_sp_Digits As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dx_gle_Warehouse As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_gle_Floor As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem

End Class
