<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_QuickEntry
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_QuickEntry))
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.dx_gle_Service = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.dx_view_Service = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_gle_Categorie = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.dx_view_Categorie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.sx_spn_Year = New DevExpress.XtraEditors.SpinEdit()
        Me.sx_spn_From = New DevExpress.XtraEditors.SpinEdit()
        Me.dx_spe_Pieces = New DevExpress.XtraEditors.SpinEdit()
        Me.dx_lci_Pieces = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Service = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Categorie = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Year = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_from = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sb_Ok = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sb_Cancel = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Collaborator = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_gle_Collaborator = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_tgs_Keeping = New DevExpress.XtraEditors.ToggleSwitch()
        Me.dx_lci_Keeping = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_gle_Service.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_view_Service, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_gle_Categorie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_view_Categorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sx_spn_Year.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sx_spn_From.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_spe_Pieces.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Pieces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Service, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Categorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Year, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_from, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Collaborator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_gle_Collaborator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tgs_Keeping.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Keeping, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_tgs_Keeping)
        Me.LayoutControl.Controls.Add(Me.dx_sb_Cancel)
        Me.LayoutControl.Controls.Add(Me.dx_sb_Ok)
        Me.LayoutControl.Controls.Add(Me.sx_spn_From)
        Me.LayoutControl.Controls.Add(Me.sx_spn_Year)
        Me.LayoutControl.Controls.Add(Me.dx_gle_Categorie)
        Me.LayoutControl.Controls.Add(Me.dx_gle_Service)
        Me.LayoutControl.Controls.Add(Me.dx_spe_Pieces)
        Me.LayoutControl.Controls.Add(Me.dx_gle_Collaborator)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(747, 201, 710, 620))
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsCustomizationForm.SnapMode = DevExpress.Utils.Controls.SnapMode.AllowOverlapAndSnapToLines
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInGroups
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(350, 495)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Pieces, Me.dx_lci_Service, Me.dx_lci_Categorie, Me.dx_lci_Year, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.dx_lci_Collaborator, Me.dx_lci_from, Me.dx_lci_Keeping})
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.CustomSize
        Me.LayoutControlGroup.OptionsItemText.TextToControlDistance = 4
        Me.LayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 2, 2)
        Me.LayoutControlGroup.Size = New System.Drawing.Size(350, 495)
        '
        'dx_gle_Service
        '
        Me.dx_gle_Service.EnterMoveNextControl = True
        Me.dx_gle_Service.Location = New System.Drawing.Point(73, 228)
        Me.dx_gle_Service.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.dx_gle_Service.MinimumSize = New System.Drawing.Size(0, 52)
        Me.dx_gle_Service.Name = "dx_gle_Service"
        Me.dx_gle_Service.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.dx_gle_Service.Properties.Appearance.Options.UseFont = True
        Me.dx_gle_Service.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.dx_gle_Service.Properties.PopupView = Me.dx_view_Service
        Me.dx_gle_Service.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.dx_gle_Service.Size = New System.Drawing.Size(265, 52)
        Me.dx_gle_Service.StyleController = Me.LayoutControl
        Me.dx_gle_Service.TabIndex = 4
        '
        'dx_view_Service
        '
        Me.dx_view_Service.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.dx_view_Service.Name = "dx_view_Service"
        Me.dx_view_Service.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.dx_view_Service.OptionsView.ShowGroupPanel = False
        '
        'dx_gle_Categorie
        '
        Me.dx_gle_Categorie.EnterMoveNextControl = True
        Me.dx_gle_Categorie.Location = New System.Drawing.Point(73, 172)
        Me.dx_gle_Categorie.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.dx_gle_Categorie.MinimumSize = New System.Drawing.Size(0, 52)
        Me.dx_gle_Categorie.Name = "dx_gle_Categorie"
        Me.dx_gle_Categorie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.dx_gle_Categorie.Properties.Appearance.Options.UseFont = True
        Me.dx_gle_Categorie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.dx_gle_Categorie.Properties.PopupView = Me.dx_view_Categorie
        Me.dx_gle_Categorie.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.dx_gle_Categorie.Size = New System.Drawing.Size(265, 52)
        Me.dx_gle_Categorie.StyleController = Me.LayoutControl
        Me.dx_gle_Categorie.TabIndex = 3
        '
        'dx_view_Categorie
        '
        Me.dx_view_Categorie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.dx_view_Categorie.Name = "dx_view_Categorie"
        Me.dx_view_Categorie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.dx_view_Categorie.OptionsView.ShowGroupPanel = False
        '
        'sx_spn_Year
        '
        Me.sx_spn_Year.EditValue = New Decimal(New Integer() {2010, 0, 0, 0})
        Me.sx_spn_Year.EnterMoveNextControl = True
        Me.sx_spn_Year.Location = New System.Drawing.Point(73, 4)
        Me.sx_spn_Year.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.sx_spn_Year.Name = "sx_spn_Year"
        Me.sx_spn_Year.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.sx_spn_Year.Properties.Appearance.Options.UseFont = True
        Me.sx_spn_Year.Properties.Appearance.Options.UseTextOptions = True
        Me.sx_spn_Year.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.sx_spn_Year.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.sx_spn_Year.Properties.Mask.EditMask = "0000"
        Me.sx_spn_Year.Properties.MaxValue = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.sx_spn_Year.Properties.MinValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.sx_spn_Year.Size = New System.Drawing.Size(265, 52)
        Me.sx_spn_Year.StyleController = Me.LayoutControl
        Me.sx_spn_Year.TabIndex = 0
        Me.sx_spn_Year.TabStop = False
        '
        'sx_spn_From
        '
        Me.sx_spn_From.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.sx_spn_From.EnterMoveNextControl = True
        Me.sx_spn_From.Location = New System.Drawing.Point(73, 116)
        Me.sx_spn_From.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.sx_spn_From.Name = "sx_spn_From"
        Me.sx_spn_From.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.sx_spn_From.Properties.Appearance.Options.UseFont = True
        Me.sx_spn_From.Properties.Appearance.Options.UseTextOptions = True
        Me.sx_spn_From.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.sx_spn_From.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.sx_spn_From.Properties.Mask.EditMask = "00000"
        Me.sx_spn_From.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.sx_spn_From.Properties.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.sx_spn_From.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.sx_spn_From.Size = New System.Drawing.Size(265, 52)
        Me.sx_spn_From.StyleController = Me.LayoutControl
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Συντομεύσεις πληκτρολογίου"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "F2 = Επόμενος κωδικός ημέρας" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F3 = Μέγιστος κωδικός σεζόν"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.sx_spn_From.SuperTip = SuperToolTip1
        Me.sx_spn_From.TabIndex = 2
        '
        'dx_spe_Pieces
        '
        Me.dx_spe_Pieces.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dx_spe_Pieces.EnterMoveNextControl = True
        Me.dx_spe_Pieces.Location = New System.Drawing.Point(73, 322)
        Me.dx_spe_Pieces.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.dx_spe_Pieces.Name = "dx_spe_Pieces"
        Me.dx_spe_Pieces.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_spe_Pieces.Properties.Appearance.Options.UseFont = True
        Me.dx_spe_Pieces.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_spe_Pieces.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_spe_Pieces.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_spe_Pieces.Properties.EditValueChangedDelay = 1000
        Me.dx_spe_Pieces.Properties.Mask.EditMask = "n0"
        Me.dx_spe_Pieces.Properties.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.dx_spe_Pieces.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dx_spe_Pieces.Size = New System.Drawing.Size(265, 52)
        Me.dx_spe_Pieces.StyleController = Me.LayoutControl
        Me.dx_spe_Pieces.TabIndex = 6
        '
        'dx_lci_Pieces
        '
        Me.dx_lci_Pieces.Control = Me.dx_spe_Pieces
        Me.dx_lci_Pieces.CustomizationFormText = "Τεμάχια"
        Me.dx_lci_Pieces.Location = New System.Drawing.Point(0, 318)
        Me.dx_lci_Pieces.Name = "dx_lci_Pieces"
        Me.dx_lci_Pieces.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Pieces.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_lci_Pieces.Size = New System.Drawing.Size(330, 56)
        Me.dx_lci_Pieces.Text = "Τεμάχια"
        Me.dx_lci_Pieces.TextLocation = DevExpress.Utils.Locations.Left
        Me.dx_lci_Pieces.TextSize = New System.Drawing.Size(57, 13)
        '
        'dx_lci_Service
        '
        Me.dx_lci_Service.Control = Me.dx_gle_Service
        Me.dx_lci_Service.CustomizationFormText = "Υπηρεσίες"
        Me.dx_lci_Service.Location = New System.Drawing.Point(0, 224)
        Me.dx_lci_Service.Name = "dx_lci_Service"
        Me.dx_lci_Service.OptionsTableLayoutItem.ColumnSpan = 3
        Me.dx_lci_Service.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_Service.Size = New System.Drawing.Size(330, 56)
        Me.dx_lci_Service.Text = "Υπηρεσίες"
        Me.dx_lci_Service.TextLocation = DevExpress.Utils.Locations.Left
        Me.dx_lci_Service.TextSize = New System.Drawing.Size(57, 13)
        '
        'dx_lci_Categorie
        '
        Me.dx_lci_Categorie.Control = Me.dx_gle_Categorie
        Me.dx_lci_Categorie.CustomizationFormText = "Κατηγορία"
        Me.dx_lci_Categorie.Location = New System.Drawing.Point(0, 168)
        Me.dx_lci_Categorie.Name = "dx_lci_Categorie"
        Me.dx_lci_Categorie.OptionsTableLayoutItem.ColumnSpan = 3
        Me.dx_lci_Categorie.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_Categorie.Size = New System.Drawing.Size(330, 56)
        Me.dx_lci_Categorie.Text = "Κατηγορία"
        Me.dx_lci_Categorie.TextLocation = DevExpress.Utils.Locations.Left
        Me.dx_lci_Categorie.TextSize = New System.Drawing.Size(57, 13)
        '
        'dx_lci_Year
        '
        Me.dx_lci_Year.Control = Me.sx_spn_Year
        Me.dx_lci_Year.CustomizationFormText = "Ετος"
        Me.dx_lci_Year.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_Year.Name = "dx_lci_Year"
        Me.dx_lci_Year.Size = New System.Drawing.Size(330, 56)
        Me.dx_lci_Year.Text = "Ετος"
        Me.dx_lci_Year.TextLocation = DevExpress.Utils.Locations.Left
        Me.dx_lci_Year.TextSize = New System.Drawing.Size(57, 13)
        '
        'dx_lci_from
        '
        Me.dx_lci_from.Control = Me.sx_spn_From
        Me.dx_lci_from.CustomizationFormText = "Από"
        Me.dx_lci_from.Location = New System.Drawing.Point(0, 112)
        Me.dx_lci_from.Name = "dx_lci_from"
        Me.dx_lci_from.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_lci_from.Size = New System.Drawing.Size(330, 56)
        Me.dx_lci_from.Text = "Από"
        Me.dx_lci_from.TextLocation = DevExpress.Utils.Locations.Left
        Me.dx_lci_from.TextSize = New System.Drawing.Size(57, 13)
        '
        'dx_sb_Ok
        '
        Me.dx_sb_Ok.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.dx_sb_Ok.Location = New System.Drawing.Point(12, 386)
        Me.dx_sb_Ok.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.dx_sb_Ok.Name = "dx_sb_Ok"
        Me.dx_sb_Ok.Size = New System.Drawing.Size(323, 38)
        Me.dx_sb_Ok.StyleController = Me.LayoutControl
        Me.dx_sb_Ok.TabIndex = 7
        Me.dx_sb_Ok.Text = "Εντάξει"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.dx_sb_Ok
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 374)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 50)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(81, 50)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem1.OptionsTableLayoutItem.RowIndex = 4
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 5, 10, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(330, 50)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'dx_sb_Cancel
        '
        Me.dx_sb_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.dx_sb_Cancel.Location = New System.Drawing.Point(15, 436)
        Me.dx_sb_Cancel.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.dx_sb_Cancel.Name = "dx_sb_Cancel"
        Me.dx_sb_Cancel.Size = New System.Drawing.Size(323, 38)
        Me.dx_sb_Cancel.StyleController = Me.LayoutControl
        Me.dx_sb_Cancel.TabIndex = 8
        Me.dx_sb_Cancel.Text = "Ακύρωση"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.dx_sb_Cancel
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 424)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 50)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(81, 50)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem2.OptionsTableLayoutItem.RowIndex = 5
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 10, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(330, 67)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'dx_lci_Collaborator
        '
        Me.dx_lci_Collaborator.Control = Me.dx_gle_Collaborator
        Me.dx_lci_Collaborator.Location = New System.Drawing.Point(0, 56)
        Me.dx_lci_Collaborator.Name = "dx_lci_Collaborator"
        Me.dx_lci_Collaborator.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Collaborator.Size = New System.Drawing.Size(330, 56)
        Me.dx_lci_Collaborator.Text = "Συνεργάτης"
        Me.dx_lci_Collaborator.TextLocation = DevExpress.Utils.Locations.Left
        Me.dx_lci_Collaborator.TextSize = New System.Drawing.Size(57, 13)
        '
        'dx_gle_Collaborator
        '
        Me.dx_gle_Collaborator.EditValue = "[EditValue is null]"
        Me.dx_gle_Collaborator.EnterMoveNextControl = True
        Me.dx_gle_Collaborator.Location = New System.Drawing.Point(73, 60)
        Me.dx_gle_Collaborator.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.dx_gle_Collaborator.Name = "dx_gle_Collaborator"
        Me.dx_gle_Collaborator.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_gle_Collaborator.Properties.Appearance.Options.UseFont = True
        Me.dx_gle_Collaborator.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_gle_Collaborator.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.dx_gle_Collaborator.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_gle_Collaborator.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, False, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.dx_gle_Collaborator.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_gle_Collaborator.Properties.PopupView = Me.GridLookUpEdit1View
        Me.dx_gle_Collaborator.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.dx_gle_Collaborator.Size = New System.Drawing.Size(265, 52)
        Me.dx_gle_Collaborator.StyleController = Me.LayoutControl
        Me.dx_gle_Collaborator.TabIndex = 1
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'dx_tgs_Keeping
        '
        Me.dx_tgs_Keeping.Location = New System.Drawing.Point(73, 284)
        Me.dx_tgs_Keeping.Name = "dx_tgs_Keeping"
        Me.dx_tgs_Keeping.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.dx_tgs_Keeping.Properties.Appearance.Options.UseFont = True
        Me.dx_tgs_Keeping.Properties.OffText = "Οχι"
        Me.dx_tgs_Keeping.Properties.OnText = "Ναί"
        Me.dx_tgs_Keeping.Size = New System.Drawing.Size(265, 34)
        Me.dx_tgs_Keeping.StyleController = Me.LayoutControl
        Me.dx_tgs_Keeping.TabIndex = 5
        '
        'dx_lci_Keeping
        '
        Me.dx_lci_Keeping.Control = Me.dx_tgs_Keeping
        Me.dx_lci_Keeping.Location = New System.Drawing.Point(0, 280)
        Me.dx_lci_Keeping.Name = "dx_lci_Keeping"
        Me.dx_lci_Keeping.Size = New System.Drawing.Size(330, 38)
        Me.dx_lci_Keeping.Text = "Φύλαξη"
        Me.dx_lci_Keeping.TextSize = New System.Drawing.Size(57, 13)
        '
        'uc_QuickEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Name = "uc_QuickEntry"
        Me.Size = New System.Drawing.Size(350, 495)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_gle_Service.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_view_Service, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_gle_Categorie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_view_Categorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sx_spn_Year.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sx_spn_From.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_spe_Pieces.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Pieces, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Service, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Categorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Year, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_from, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Collaborator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_gle_Collaborator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tgs_Keeping.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Keeping, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dx_gle_Service As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents dx_view_Service As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dx_gle_Categorie As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents dx_view_Categorie As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents sx_spn_Year As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents sx_spn_From As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dx_spe_Pieces As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dx_lci_Pieces As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Service As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Categorie As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Year As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_from As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_sb_Cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_sb_Ok As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Collaborator As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_gle_Collaborator As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dx_tgs_Keeping As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents dx_lci_Keeping As DevExpress.XtraLayout.LayoutControlItem
End Class
