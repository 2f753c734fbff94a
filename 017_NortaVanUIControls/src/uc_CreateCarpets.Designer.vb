<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_CreateCarpets
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ColumnDefinition15 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition16 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition17 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition18 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition17 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition18 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition19 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition20 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition21 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition22 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition23 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.dx_spe_From = New DevExpress.XtraEditors.SpinEdit()
        Me.ProgressBarControl1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.dx_sb_Create = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_spn_Pieces = New DevExpress.XtraEditors.SpinEdit()
        Me.dx_se_Year = New DevExpress.XtraEditors.SpinEdit()
        Me.dx_se_Collaborator = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_gle_Category = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_gle_Service = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_sb_Cancel = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_lci_Year = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Collaborator = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Service = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Category = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_From = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Pieces = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Progress = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Create = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Cancel = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_spe_From.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_spn_Pieces.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_se_Year.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_se_Collaborator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_gle_Category.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_gle_Service.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Year, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Collaborator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Service, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Category, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_From, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Pieces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Progress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Create, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Cancel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_gle_Service)
        Me.LayoutControl.Controls.Add(Me.dx_gle_Category)
        Me.LayoutControl.Controls.Add(Me.dx_se_Year)
        Me.LayoutControl.Controls.Add(Me.dx_spn_Pieces)
        Me.LayoutControl.Controls.Add(Me.dx_sb_Create)
        Me.LayoutControl.Controls.Add(Me.ProgressBarControl1)
        Me.LayoutControl.Controls.Add(Me.dx_spe_From)
        Me.LayoutControl.Controls.Add(Me.dx_se_Collaborator)
        Me.LayoutControl.Controls.Add(Me.dx_sb_Cancel)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(970, 104, 600, 500)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(512, 479)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Year, Me.dx_lci_Collaborator, Me.dx_lci_Service, Me.dx_lci_Category, Me.dx_lci_From, Me.dx_lci_Pieces, Me.dx_lci_Progress, Me.dx_lci_Create, Me.dx_lci_Cancel})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        Me.LayoutControlGroup.OptionsItemText.TextToControlDistance = 4
        ColumnDefinition15.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition15.Width = 50.0R
        ColumnDefinition16.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition16.Width = 200.0R
        ColumnDefinition17.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition17.Width = 200.0R
        ColumnDefinition18.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition18.Width = 50.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition15, ColumnDefinition16, ColumnDefinition17, ColumnDefinition18})
        RowDefinition17.Height = 73.0R
        RowDefinition17.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition18.Height = 73.0R
        RowDefinition18.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition19.Height = 73.0R
        RowDefinition19.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition20.Height = 73.0R
        RowDefinition20.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition21.Height = 79.0R
        RowDefinition21.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition22.Height = 63.0R
        RowDefinition22.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition23.Height = 100.0R
        RowDefinition23.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition17, RowDefinition18, RowDefinition19, RowDefinition20, RowDefinition21, RowDefinition22, RowDefinition23})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(512, 479)
        '
        'dx_spe_From
        '
        Me.dx_spe_From.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dx_spe_From.Location = New System.Drawing.Point(58, 108)
        Me.dx_spe_From.Margin = New System.Windows.Forms.Padding(3, 14, 3, 14)
        Me.dx_spe_From.Name = "dx_spe_From"
        Me.dx_spe_From.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_spe_From.Properties.Appearance.Options.UseFont = True
        Me.dx_spe_From.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_spe_From.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_spe_From.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_spe_From.Properties.DisplayFormat.FormatString = "n0"
        Me.dx_spe_From.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dx_spe_From.Properties.Mask.EditMask = "n0"
        Me.dx_spe_From.Properties.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.dx_spe_From.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dx_spe_From.Size = New System.Drawing.Size(196, 46)
        Me.dx_spe_From.StyleController = Me.LayoutControl
        Me.dx_spe_From.TabIndex = 2
        '
        'ProgressBarControl1
        '
        Me.ProgressBarControl1.Location = New System.Drawing.Point(58, 312)
        Me.ProgressBarControl1.MaximumSize = New System.Drawing.Size(0, 59)
        Me.ProgressBarControl1.MinimumSize = New System.Drawing.Size(0, 59)
        Me.ProgressBarControl1.Name = "ProgressBarControl1"
        Me.ProgressBarControl1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ProgressBarControl1.Properties.ShowTitle = True
        Me.ProgressBarControl1.Size = New System.Drawing.Size(396, 59)
        Me.ProgressBarControl1.StyleController = Me.LayoutControl
        Me.ProgressBarControl1.TabIndex = 4
        '
        'dx_sb_Create
        '
        Me.dx_sb_Create.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sb_Create.Appearance.Options.UseFont = True
        Me.dx_sb_Create.Location = New System.Drawing.Point(58, 383)
        Me.dx_sb_Create.MaximumSize = New System.Drawing.Size(0, 59)
        Me.dx_sb_Create.MinimumSize = New System.Drawing.Size(0, 59)
        Me.dx_sb_Create.Name = "dx_sb_Create"
        Me.dx_sb_Create.Size = New System.Drawing.Size(188, 59)
        Me.dx_sb_Create.StyleController = Me.LayoutControl
        Me.dx_sb_Create.TabIndex = 5
        Me.dx_sb_Create.Text = "Δημιουργία"
        '
        'dx_spn_Pieces
        '
        Me.dx_spn_Pieces.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dx_spn_Pieces.Location = New System.Drawing.Point(258, 108)
        Me.dx_spn_Pieces.Margin = New System.Windows.Forms.Padding(3, 14, 3, 14)
        Me.dx_spn_Pieces.Name = "dx_spn_Pieces"
        Me.dx_spn_Pieces.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_spn_Pieces.Properties.Appearance.Options.UseFont = True
        Me.dx_spn_Pieces.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_spn_Pieces.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_spn_Pieces.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_spn_Pieces.Properties.DisplayFormat.FormatString = "n0"
        Me.dx_spn_Pieces.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dx_spn_Pieces.Properties.Mask.EditMask = "n0"
        Me.dx_spn_Pieces.Properties.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.dx_spn_Pieces.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dx_spn_Pieces.Size = New System.Drawing.Size(196, 46)
        Me.dx_spn_Pieces.StyleController = Me.LayoutControl
        Me.dx_spn_Pieces.TabIndex = 3
        '
        'dx_se_Year
        '
        Me.dx_se_Year.EditValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dx_se_Year.Location = New System.Drawing.Point(58, 35)
        Me.dx_se_Year.Margin = New System.Windows.Forms.Padding(3, 14, 3, 14)
        Me.dx_se_Year.Name = "dx_se_Year"
        Me.dx_se_Year.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 21.75!)
        Me.dx_se_Year.Properties.Appearance.Options.UseFont = True
        Me.dx_se_Year.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_se_Year.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_se_Year.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_se_Year.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_se_Year.Properties.DisplayFormat.FormatString = "n0"
        Me.dx_se_Year.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dx_se_Year.Properties.Mask.EditMask = "n0"
        Me.dx_se_Year.Properties.MaxLength = 4
        Me.dx_se_Year.Properties.MaxValue = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.dx_se_Year.Properties.MinValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dx_se_Year.Size = New System.Drawing.Size(196, 46)
        Me.dx_se_Year.StyleController = Me.LayoutControl
        Me.dx_se_Year.TabIndex = 0
        '
        'dx_se_Collaborator
        '
        Me.dx_se_Collaborator.EditValue = "000"
        Me.dx_se_Collaborator.Location = New System.Drawing.Point(258, 35)
        Me.dx_se_Collaborator.Margin = New System.Windows.Forms.Padding(3, 14, 3, 14)
        Me.dx_se_Collaborator.Name = "dx_se_Collaborator"
        Me.dx_se_Collaborator.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 21.75!)
        Me.dx_se_Collaborator.Properties.Appearance.Options.UseFont = True
        Me.dx_se_Collaborator.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_se_Collaborator.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_se_Collaborator.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_se_Collaborator.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_se_Collaborator.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_se_Collaborator.Properties.MaxLength = 3
        Me.dx_se_Collaborator.Properties.NullText = ""
        Me.dx_se_Collaborator.Properties.PopupView = Me.GridView2
        Me.dx_se_Collaborator.Size = New System.Drawing.Size(196, 46)
        Me.dx_se_Collaborator.StyleController = Me.LayoutControl
        Me.dx_se_Collaborator.TabIndex = 1
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'dx_gle_Category
        '
        Me.dx_gle_Category.Location = New System.Drawing.Point(58, 181)
        Me.dx_gle_Category.Margin = New System.Windows.Forms.Padding(3, 11, 3, 11)
        Me.dx_gle_Category.Name = "dx_gle_Category"
        Me.dx_gle_Category.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 21.75!)
        Me.dx_gle_Category.Properties.Appearance.Options.UseFont = True
        Me.dx_gle_Category.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_gle_Category.Properties.PopupView = Me.GridLookUpEdit1View
        Me.dx_gle_Category.Size = New System.Drawing.Size(396, 46)
        Me.dx_gle_Category.StyleController = Me.LayoutControl
        Me.dx_gle_Category.TabIndex = 6
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'dx_gle_Service
        '
        Me.dx_gle_Service.Location = New System.Drawing.Point(58, 254)
        Me.dx_gle_Service.Margin = New System.Windows.Forms.Padding(3, 11, 3, 11)
        Me.dx_gle_Service.Name = "dx_gle_Service"
        Me.dx_gle_Service.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 21.75!)
        Me.dx_gle_Service.Properties.Appearance.Options.UseFont = True
        Me.dx_gle_Service.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_gle_Service.Properties.PopupView = Me.GridView1
        Me.dx_gle_Service.Size = New System.Drawing.Size(396, 46)
        Me.dx_gle_Service.StyleController = Me.LayoutControl
        Me.dx_gle_Service.TabIndex = 7
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'dx_sb_Cancel
        '
        Me.dx_sb_Cancel.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sb_Cancel.Appearance.Options.UseFont = True
        Me.dx_sb_Cancel.Location = New System.Drawing.Point(266, 383)
        Me.dx_sb_Cancel.Margin = New System.Windows.Forms.Padding(3, 14, 3, 14)
        Me.dx_sb_Cancel.MaximumSize = New System.Drawing.Size(0, 59)
        Me.dx_sb_Cancel.MinimumSize = New System.Drawing.Size(0, 59)
        Me.dx_sb_Cancel.Name = "dx_sb_Cancel"
        Me.dx_sb_Cancel.Size = New System.Drawing.Size(188, 59)
        Me.dx_sb_Cancel.StyleController = Me.LayoutControl
        Me.dx_sb_Cancel.TabIndex = 5
        Me.dx_sb_Cancel.Text = "Ακυρο"
        '
        'dx_lci_Year
        '
        Me.dx_lci_Year.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lci_Year.AppearanceItemCaption.Options.UseFont = True
        Me.dx_lci_Year.Control = Me.dx_se_Year
        Me.dx_lci_Year.Location = New System.Drawing.Point(46, 0)
        Me.dx_lci_Year.Name = "dx_lci_Year"
        Me.dx_lci_Year.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Year.Size = New System.Drawing.Size(200, 73)
        Me.dx_lci_Year.Text = "Ετος"
        Me.dx_lci_Year.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_Year.TextSize = New System.Drawing.Size(28, 19)
        '
        'dx_lci_Collaborator
        '
        Me.dx_lci_Collaborator.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lci_Collaborator.AppearanceItemCaption.Options.UseFont = True
        Me.dx_lci_Collaborator.Control = Me.dx_se_Collaborator
        Me.dx_lci_Collaborator.CustomizationFormText = "Ετος"
        Me.dx_lci_Collaborator.Location = New System.Drawing.Point(246, 0)
        Me.dx_lci_Collaborator.Name = "dx_lci_Collaborator"
        Me.dx_lci_Collaborator.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_lci_Collaborator.Size = New System.Drawing.Size(200, 73)
        Me.dx_lci_Collaborator.Text = "Συνεργάτης"
        Me.dx_lci_Collaborator.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_Collaborator.TextSize = New System.Drawing.Size(73, 19)
        '
        'dx_lci_Service
        '
        Me.dx_lci_Service.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lci_Service.AppearanceItemCaption.Options.UseFont = True
        Me.dx_lci_Service.Control = Me.dx_gle_Service
        Me.dx_lci_Service.Location = New System.Drawing.Point(46, 219)
        Me.dx_lci_Service.Name = "dx_lci_Service"
        Me.dx_lci_Service.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Service.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Service.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_lci_Service.Size = New System.Drawing.Size(400, 73)
        Me.dx_lci_Service.Text = "Εργασία"
        Me.dx_lci_Service.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_Service.TextSize = New System.Drawing.Size(52, 19)
        '
        'dx_lci_Category
        '
        Me.dx_lci_Category.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lci_Category.AppearanceItemCaption.Options.UseFont = True
        Me.dx_lci_Category.Control = Me.dx_gle_Category
        Me.dx_lci_Category.Location = New System.Drawing.Point(46, 146)
        Me.dx_lci_Category.Name = "dx_lci_Category"
        Me.dx_lci_Category.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Category.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Category.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_Category.Size = New System.Drawing.Size(400, 73)
        Me.dx_lci_Category.Text = "Κατηγορία"
        Me.dx_lci_Category.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_Category.TextSize = New System.Drawing.Size(68, 19)
        '
        'dx_lci_From
        '
        Me.dx_lci_From.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lci_From.AppearanceItemCaption.Options.UseFont = True
        Me.dx_lci_From.Control = Me.dx_spe_From
        Me.dx_lci_From.CustomizationFormText = "Από"
        Me.dx_lci_From.Location = New System.Drawing.Point(46, 73)
        Me.dx_lci_From.Name = "dx_lci_From"
        Me.dx_lci_From.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_From.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_From.Size = New System.Drawing.Size(200, 73)
        Me.dx_lci_From.Text = "Από"
        Me.dx_lci_From.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_From.TextSize = New System.Drawing.Size(26, 19)
        '
        'dx_lci_Pieces
        '
        Me.dx_lci_Pieces.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lci_Pieces.AppearanceItemCaption.Options.UseFont = True
        Me.dx_lci_Pieces.Control = Me.dx_spn_Pieces
        Me.dx_lci_Pieces.CustomizationFormText = "Εως"
        Me.dx_lci_Pieces.Location = New System.Drawing.Point(246, 73)
        Me.dx_lci_Pieces.Name = "dx_lci_Pieces"
        Me.dx_lci_Pieces.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_lci_Pieces.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_Pieces.Size = New System.Drawing.Size(200, 73)
        Me.dx_lci_Pieces.Text = "Εως"
        Me.dx_lci_Pieces.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_Pieces.TextSize = New System.Drawing.Size(24, 19)
        '
        'dx_lci_Progress
        '
        Me.dx_lci_Progress.Control = Me.ProgressBarControl1
        Me.dx_lci_Progress.CustomizationFormText = " Πρόοδος"
        Me.dx_lci_Progress.Location = New System.Drawing.Point(46, 292)
        Me.dx_lci_Progress.Name = "dx_lci_Progress"
        Me.dx_lci_Progress.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Progress.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Progress.OptionsTableLayoutItem.RowIndex = 4
        Me.dx_lci_Progress.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 10)
        Me.dx_lci_Progress.Size = New System.Drawing.Size(400, 79)
        Me.dx_lci_Progress.Text = "Πρόοδος"
        Me.dx_lci_Progress.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Progress.TextVisible = False
        '
        'dx_lci_Create
        '
        Me.dx_lci_Create.Control = Me.dx_sb_Create
        Me.dx_lci_Create.CustomizationFormText = "  Εκτέλεση"
        Me.dx_lci_Create.Location = New System.Drawing.Point(46, 371)
        Me.dx_lci_Create.Name = "dx_lci_Create"
        Me.dx_lci_Create.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Create.OptionsTableLayoutItem.RowIndex = 5
        Me.dx_lci_Create.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.dx_lci_Create.Size = New System.Drawing.Size(200, 63)
        Me.dx_lci_Create.Text = " Εκτέλεση"
        Me.dx_lci_Create.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Create.TextVisible = False
        '
        'dx_lci_Cancel
        '
        Me.dx_lci_Cancel.Control = Me.dx_sb_Cancel
        Me.dx_lci_Cancel.CustomizationFormText = "  Εκτέλεση"
        Me.dx_lci_Cancel.Location = New System.Drawing.Point(246, 371)
        Me.dx_lci_Cancel.Name = "dx_lci_Cancel"
        Me.dx_lci_Cancel.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_lci_Cancel.OptionsTableLayoutItem.RowIndex = 5
        Me.dx_lci_Cancel.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 2, 2, 2)
        Me.dx_lci_Cancel.Size = New System.Drawing.Size(200, 63)
        Me.dx_lci_Cancel.Text = " Εκτέλεση"
        Me.dx_lci_Cancel.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Cancel.TextVisible = False
        '
        'uc_CreateCarpets
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Name = "uc_CreateCarpets"
        Me.Size = New System.Drawing.Size(512, 479)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_spe_From.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_spn_Pieces.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_se_Year.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_se_Collaborator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_gle_Category.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_gle_Service.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Year, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Collaborator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Service, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Category, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_From, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Pieces, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Progress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Create, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Cancel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dx_spn_Pieces As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dx_sb_Create As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBarControl1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents dx_spe_From As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dx_se_Year As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dx_gle_Service As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dx_gle_Category As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dx_se_Collaborator As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dx_sb_Cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_lci_Year As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Collaborator As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Service As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Category As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_From As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Pieces As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Progress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Create As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Cancel As DevExpress.XtraLayout.LayoutControlItem

End Class
