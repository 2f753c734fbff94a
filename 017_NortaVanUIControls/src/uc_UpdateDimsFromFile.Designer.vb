<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_UpdateDimsFromFile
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_UpdateDimsFromFile))
        Me.dx_progress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.dx_lci_progress = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sb_Update = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_lci_Update = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_be_File = New DevExpress.XtraEditors.ButtonEdit()
        Me.dx_lci_File = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lcg_options = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_lci_logs = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_me_logs = New DevExpress.XtraEditors.MemoEdit()
        Me.dx_lbl_warning = New DevExpress.XtraEditors.LabelControl()
        Me.dx_lci_Backup_Warning = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sli_Manufacturer = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_gridcontrol = New DevExpress.XtraGrid.GridControl()
        Me.dx_gridview = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_gc_Code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_gc_Shelf = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_gc_Packed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_gc_Length = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_gc_Width = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_gc_Category = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_te_collaborator = New DevExpress.XtraEditors.TextEdit()
        Me.dx_lci_Collaborator = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_te_Packed = New DevExpress.XtraEditors.TextEdit()
        Me.dx_lci_Packed = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_te_Pieces = New DevExpress.XtraEditors.TextEdit()
        Me.dx_lci_Pieces = New DevExpress.XtraLayout.LayoutControlItem()
        Me.XtraOpenFileDialog1 = New DevExpress.XtraEditors.XtraOpenFileDialog(Me.components)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_progress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_progress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Update, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_be_File.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_File, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_options, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_logs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_me_logs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Backup_Warning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Manufacturer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_gridcontrol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_gridview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_collaborator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Collaborator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_Packed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Packed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_Pieces.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Pieces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_te_Pieces)
        Me.LayoutControl.Controls.Add(Me.dx_te_Packed)
        Me.LayoutControl.Controls.Add(Me.dx_te_collaborator)
        Me.LayoutControl.Controls.Add(Me.dx_gridcontrol)
        Me.LayoutControl.Controls.Add(Me.dx_lbl_warning)
        Me.LayoutControl.Controls.Add(Me.dx_be_File)
        Me.LayoutControl.Controls.Add(Me.dx_sb_Update)
        Me.LayoutControl.Controls.Add(Me.dx_progress)
        Me.LayoutControl.Controls.Add(Me.dx_me_logs)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1042, 97, 720, 620)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsCustomizationForm.SnapMode = DevExpress.Utils.Controls.SnapMode.AllLines
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AutoSize
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(540, 515)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_progress, Me.dx_lci_Update, Me.dx_lci_File, Me.dx_lcg_options, Me.dx_lci_Backup_Warning, Me.dx_sli_Manufacturer, Me.LayoutControlItem1, Me.dx_lci_Collaborator, Me.dx_lci_Packed, Me.dx_lci_Pieces})
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.LayoutControlGroup.Size = New System.Drawing.Size(540, 515)
        '
        'dx_progress
        '
        Me.dx_progress.Location = New System.Drawing.Point(16, 336)
        Me.dx_progress.Name = "dx_progress"
        Me.dx_progress.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.dx_progress.Properties.ShowTitle = True
        Me.dx_progress.Size = New System.Drawing.Size(508, 29)
        Me.dx_progress.StyleController = Me.LayoutControl
        Me.dx_progress.TabIndex = 4
        '
        'dx_lci_progress
        '
        Me.dx_lci_progress.Control = Me.dx_progress
        Me.dx_lci_progress.Location = New System.Drawing.Point(0, 320)
        Me.dx_lci_progress.MaxSize = New System.Drawing.Size(0, 35)
        Me.dx_lci_progress.MinSize = New System.Drawing.Size(54, 35)
        Me.dx_lci_progress.Name = "dx_lci_progress"
        Me.dx_lci_progress.OptionsTableLayoutItem.RowIndex = 4
        Me.dx_lci_progress.Size = New System.Drawing.Size(514, 35)
        Me.dx_lci_progress.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_progress.Text = "Πρόοδος διαδικασίας"
        Me.dx_lci_progress.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.dx_lci_progress.TextVisible = False
        '
        'dx_sb_Update
        '
        Me.dx_sb_Update.Location = New System.Drawing.Point(16, 455)
        Me.dx_sb_Update.Name = "dx_sb_Update"
        Me.dx_sb_Update.Size = New System.Drawing.Size(508, 44)
        Me.dx_sb_Update.StyleController = Me.LayoutControl
        Me.dx_sb_Update.TabIndex = 6
        Me.dx_sb_Update.Text = "Ενημέρωση"
        '
        'dx_lci_Update
        '
        Me.dx_lci_Update.Control = Me.dx_sb_Update
        Me.dx_lci_Update.CustomizationFormText = "Ενημέρωση"
        Me.dx_lci_Update.Location = New System.Drawing.Point(0, 439)
        Me.dx_lci_Update.MaxSize = New System.Drawing.Size(0, 50)
        Me.dx_lci_Update.MinSize = New System.Drawing.Size(79, 50)
        Me.dx_lci_Update.Name = "dx_lci_Update"
        Me.dx_lci_Update.OptionsTableLayoutItem.RowIndex = 8
        Me.dx_lci_Update.Size = New System.Drawing.Size(514, 50)
        Me.dx_lci_Update.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Update.Text = "Ενημέρωση"
        Me.dx_lci_Update.TextVisible = False
        '
        'dx_be_File
        '
        Me.dx_be_File.Location = New System.Drawing.Point(16, 132)
        Me.dx_be_File.Name = "dx_be_File"
        Me.dx_be_File.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_be_File.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisPath
        Me.dx_be_File.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.dx_be_File.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dx_be_File.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_be_File.Size = New System.Drawing.Size(508, 28)
        Me.dx_be_File.StyleController = Me.LayoutControl
        Me.dx_be_File.TabIndex = 7
        '
        'dx_lci_File
        '
        Me.dx_lci_File.Control = Me.dx_be_File
        Me.dx_lci_File.Location = New System.Drawing.Point(0, 97)
        Me.dx_lci_File.Name = "dx_lci_File"
        Me.dx_lci_File.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_lci_File.Size = New System.Drawing.Size(514, 53)
        Me.dx_lci_File.Text = "Επιλογή αρχείου"
        Me.dx_lci_File.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_File.TextSize = New System.Drawing.Size(86, 13)
        '
        'dx_lcg_options
        '
        Me.dx_lcg_options.CustomizationFormText = "MHNYMATA"
        Me.dx_lcg_options.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_logs})
        Me.dx_lcg_options.Location = New System.Drawing.Point(0, 355)
        Me.dx_lcg_options.Name = "dx_lcg_options"
        Me.dx_lcg_options.OptionsTableLayoutItem.RowIndex = 6
        Me.dx_lcg_options.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.dx_lcg_options.Size = New System.Drawing.Size(514, 84)
        Me.dx_lcg_options.Text = "MHNYMATA"
        '
        'dx_lci_logs
        '
        Me.dx_lci_logs.Control = Me.dx_me_logs
        Me.dx_lci_logs.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_logs.Name = "dx_lci_logs"
        Me.dx_lci_logs.Size = New System.Drawing.Size(502, 45)
        Me.dx_lci_logs.TextVisible = False
        '
        'dx_me_logs
        '
        Me.dx_me_logs.Location = New System.Drawing.Point(22, 404)
        Me.dx_me_logs.Name = "dx_me_logs"
        Me.dx_me_logs.Properties.ReadOnly = True
        Me.dx_me_logs.Size = New System.Drawing.Size(496, 39)
        Me.dx_me_logs.StyleController = Me.LayoutControl
        Me.dx_me_logs.TabIndex = 9
        '
        'dx_lbl_warning
        '
        Me.dx_lbl_warning.AllowHtmlString = True
        Me.dx_lbl_warning.Appearance.Font = New System.Drawing.Font("Segoe UI Black", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lbl_warning.Appearance.Options.UseFont = True
        Me.dx_lbl_warning.Appearance.Options.UseTextOptions = True
        Me.dx_lbl_warning.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_lbl_warning.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_lbl_warning.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.dx_lbl_warning.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.dx_lbl_warning.ImageOptions.SvgImage = CType(resources.GetObject("dx_lbl_warning.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_lbl_warning.ImageOptions.SvgImageSize = New System.Drawing.Size(48, 48)
        Me.dx_lbl_warning.Location = New System.Drawing.Point(16, 16)
        Me.dx_lbl_warning.Name = "dx_lbl_warning"
        Me.dx_lbl_warning.Size = New System.Drawing.Size(508, 60)
        Me.dx_lbl_warning.StyleController = Me.LayoutControl
        Me.dx_lbl_warning.TabIndex = 8
        Me.dx_lbl_warning.Text = "ΠΡΟΣΟΧΗ ! " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ΠΡΙΝ ΤΗΝ ΕΝΗΜΕΡΩΣΗ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ΔΗΜΙΟΥΡΓΗΣΤΕ ΑΝΤΙΓΡΑ" &
    "ΦΟ ΑΣΦΑΛΕΙΑΣ"
        '
        'dx_lci_Backup_Warning
        '
        Me.dx_lci_Backup_Warning.ContentHorzAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_lci_Backup_Warning.ContentVertAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_lci_Backup_Warning.Control = Me.dx_lbl_warning
        Me.dx_lci_Backup_Warning.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_Backup_Warning.Name = "dx_lci_Backup_Warning"
        Me.dx_lci_Backup_Warning.Size = New System.Drawing.Size(514, 66)
        Me.dx_lci_Backup_Warning.Text = "Προειδοποίηση"
        Me.dx_lci_Backup_Warning.TextVisible = False
        '
        'dx_sli_Manufacturer
        '
        Me.dx_sli_Manufacturer.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_Manufacturer.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Manufacturer.AppearanceItemCaption.Options.UseTextOptions = True
        Me.dx_sli_Manufacturer.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_sli_Manufacturer.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_sli_Manufacturer.AutoSizeMode = DevExpress.XtraLayout.SimpleLabelAutoSizeMode.Vertical
        Me.dx_sli_Manufacturer.Location = New System.Drawing.Point(0, 66)
        Me.dx_sli_Manufacturer.Name = "dx_sli_Manufacturer"
        Me.dx_sli_Manufacturer.Size = New System.Drawing.Size(514, 31)
        Me.dx_sli_Manufacturer.Text = "Ονομασία συσκευαστικού"
        Me.dx_sli_Manufacturer.TextSize = New System.Drawing.Size(222, 25)
        '
        'dx_gridcontrol
        '
        Me.dx_gridcontrol.Location = New System.Drawing.Point(16, 219)
        Me.dx_gridcontrol.MainView = Me.dx_gridview
        Me.dx_gridcontrol.Name = "dx_gridcontrol"
        Me.dx_gridcontrol.Size = New System.Drawing.Size(508, 111)
        Me.dx_gridcontrol.TabIndex = 10
        Me.dx_gridcontrol.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dx_gridview})
        '
        'dx_gridview
        '
        Me.dx_gridview.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.dx_gc_Code, Me.dx_gc_Shelf, Me.dx_gc_Packed, Me.dx_gc_Length, Me.dx_gc_Width, Me.dx_gc_Category})
        Me.dx_gridview.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.dx_gridview.GridControl = Me.dx_gridcontrol
        Me.dx_gridview.Name = "dx_gridview"
        Me.dx_gridview.OptionsBehavior.Editable = False
        Me.dx_gridview.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.dx_gridview.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.dx_gridview.OptionsView.ShowGroupPanel = False
        '
        'dx_gc_Code
        '
        Me.dx_gc_Code.AppearanceCell.Font = New System.Drawing.Font("Consolas", 9.75!)
        Me.dx_gc_Code.AppearanceCell.Options.UseFont = True
        Me.dx_gc_Code.Caption = "Κωδικός"
        Me.dx_gc_Code.FieldName = "Code"
        Me.dx_gc_Code.Name = "dx_gc_Code"
        Me.dx_gc_Code.Visible = True
        Me.dx_gc_Code.VisibleIndex = 0
        Me.dx_gc_Code.Width = 101
        '
        'dx_gc_Shelf
        '
        Me.dx_gc_Shelf.Caption = "Ράφι"
        Me.dx_gc_Shelf.FieldName = "Shelf"
        Me.dx_gc_Shelf.Name = "dx_gc_Shelf"
        Me.dx_gc_Shelf.Visible = True
        Me.dx_gc_Shelf.VisibleIndex = 5
        Me.dx_gc_Shelf.Width = 74
        '
        'dx_gc_Packed
        '
        Me.dx_gc_Packed.Caption = "Συσκευασία"
        Me.dx_gc_Packed.DisplayFormat.FormatString = "dd/MM/yy HH:mm"
        Me.dx_gc_Packed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dx_gc_Packed.FieldName = "Packed"
        Me.dx_gc_Packed.Name = "dx_gc_Packed"
        Me.dx_gc_Packed.Visible = True
        Me.dx_gc_Packed.VisibleIndex = 4
        Me.dx_gc_Packed.Width = 118
        '
        'dx_gc_Length
        '
        Me.dx_gc_Length.Caption = "Μήκος"
        Me.dx_gc_Length.FieldName = "Length"
        Me.dx_gc_Length.Name = "dx_gc_Length"
        Me.dx_gc_Length.Visible = True
        Me.dx_gc_Length.VisibleIndex = 2
        Me.dx_gc_Length.Width = 48
        '
        'dx_gc_Width
        '
        Me.dx_gc_Width.Caption = "Πλάτος"
        Me.dx_gc_Width.FieldName = "Width"
        Me.dx_gc_Width.Name = "dx_gc_Width"
        Me.dx_gc_Width.Visible = True
        Me.dx_gc_Width.VisibleIndex = 3
        Me.dx_gc_Width.Width = 49
        '
        'dx_gc_Category
        '
        Me.dx_gc_Category.Caption = "Κατηγορία"
        Me.dx_gc_Category.FieldName = "Category"
        Me.dx_gc_Category.Name = "dx_gc_Category"
        Me.dx_gc_Category.Visible = True
        Me.dx_gc_Category.VisibleIndex = 1
        Me.dx_gc_Category.Width = 101
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.dx_gridcontrol
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 203)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(514, 117)
        Me.LayoutControlItem1.TextVisible = False
        '
        'dx_te_collaborator
        '
        Me.dx_te_collaborator.Location = New System.Drawing.Point(16, 185)
        Me.dx_te_collaborator.Name = "dx_te_collaborator"
        Me.dx_te_collaborator.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_te_collaborator.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_te_collaborator.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dx_te_collaborator.Properties.ReadOnly = True
        Me.dx_te_collaborator.Properties.UseMaskAsDisplayFormat = True
        Me.dx_te_collaborator.Size = New System.Drawing.Size(69, 28)
        Me.dx_te_collaborator.StyleController = Me.LayoutControl
        Me.dx_te_collaborator.TabIndex = 11
        '
        'dx_lci_Collaborator
        '
        Me.dx_lci_Collaborator.AppearanceItemCaption.Options.UseTextOptions = True
        Me.dx_lci_Collaborator.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_lci_Collaborator.Control = Me.dx_te_collaborator
        Me.dx_lci_Collaborator.Location = New System.Drawing.Point(0, 150)
        Me.dx_lci_Collaborator.Name = "dx_lci_Collaborator"
        Me.dx_lci_Collaborator.Size = New System.Drawing.Size(75, 53)
        Me.dx_lci_Collaborator.Text = "Συνεργάτης"
        Me.dx_lci_Collaborator.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_Collaborator.TextSize = New System.Drawing.Size(61, 13)
        '
        'dx_te_Packed
        '
        Me.dx_te_Packed.Location = New System.Drawing.Point(91, 185)
        Me.dx_te_Packed.Name = "dx_te_Packed"
        Me.dx_te_Packed.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_te_Packed.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_te_Packed.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dx_te_Packed.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.dx_te_Packed.Properties.MaskSettings.Set("mask", "F")
        Me.dx_te_Packed.Properties.ReadOnly = True
        Me.dx_te_Packed.Properties.UseMaskAsDisplayFormat = True
        Me.dx_te_Packed.Size = New System.Drawing.Size(363, 28)
        Me.dx_te_Packed.StyleController = Me.LayoutControl
        Me.dx_te_Packed.TabIndex = 12
        '
        'dx_lci_Packed
        '
        Me.dx_lci_Packed.AppearanceItemCaption.Options.UseTextOptions = True
        Me.dx_lci_Packed.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_lci_Packed.Control = Me.dx_te_Packed
        Me.dx_lci_Packed.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.dx_lci_Packed.Location = New System.Drawing.Point(75, 150)
        Me.dx_lci_Packed.Name = "dx_lci_Packed"
        Me.dx_lci_Packed.Size = New System.Drawing.Size(369, 53)
        Me.dx_lci_Packed.Text = "Ημερομηνία αρχείου"
        Me.dx_lci_Packed.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_Packed.TextSize = New System.Drawing.Size(109, 13)
        '
        'dx_te_Pieces
        '
        Me.dx_te_Pieces.Location = New System.Drawing.Point(460, 185)
        Me.dx_te_Pieces.Name = "dx_te_Pieces"
        Me.dx_te_Pieces.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_te_Pieces.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_te_Pieces.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dx_te_Pieces.Properties.ReadOnly = True
        Me.dx_te_Pieces.Size = New System.Drawing.Size(64, 28)
        Me.dx_te_Pieces.StyleController = Me.LayoutControl
        Me.dx_te_Pieces.TabIndex = 13
        '
        'dx_lci_Pieces
        '
        Me.dx_lci_Pieces.AppearanceItemCaption.Options.UseTextOptions = True
        Me.dx_lci_Pieces.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_lci_Pieces.Control = Me.dx_te_Pieces
        Me.dx_lci_Pieces.Location = New System.Drawing.Point(444, 150)
        Me.dx_lci_Pieces.Name = "dx_lci_Pieces"
        Me.dx_lci_Pieces.Size = New System.Drawing.Size(70, 53)
        Me.dx_lci_Pieces.Text = "Εγγραφές"
        Me.dx_lci_Pieces.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_Pieces.TextSize = New System.Drawing.Size(51, 13)
        '
        'XtraOpenFileDialog1
        '
        Me.XtraOpenFileDialog1.FileName = "XtraOpenFileDialog1"
        Me.XtraOpenFileDialog1.Multiselect = True
        Me.XtraOpenFileDialog1.RestoreDirectory = True
        Me.XtraOpenFileDialog1.Title = "Αρχεία μετρήσεων"
        '
        'uc_UpdateDimsFromFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Name = "uc_UpdateDimsFromFile"
        Me.Size = New System.Drawing.Size(540, 515)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_progress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_progress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Update, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_be_File.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_File, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_options, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_logs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_me_logs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Backup_Warning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Manufacturer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_gridcontrol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_gridview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_collaborator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Collaborator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_Packed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Packed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_Pieces.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Pieces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dx_sb_Update As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_progress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents dx_lci_progress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Update As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_File As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents dx_be_File As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents dx_lbl_warning As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dx_lcg_options As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dx_lci_Backup_Warning As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_sli_Manufacturer As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_me_logs As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents dx_lci_logs As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_gridcontrol As DevExpress.XtraGrid.GridControl
    Friend WithEvents dx_gridview As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_gc_Code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dx_gc_Shelf As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dx_gc_Packed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dx_gc_Length As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dx_gc_Width As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dx_gc_Category As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dx_te_Packed As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_te_collaborator As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_lci_Collaborator As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Packed As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_te_Pieces As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_lci_Pieces As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XtraOpenFileDialog1 As DevExpress.XtraEditors.XtraOpenFileDialog

End Class
