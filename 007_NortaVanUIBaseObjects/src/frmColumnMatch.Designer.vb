Imports DevExpress

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColumnMatch
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.WizardControl = New DevExpress.XtraWizard.WizardControl()
        Me.dx_wp_Welcome = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.dx_wp_Columns = New DevExpress.XtraWizard.WizardPage()
        Me.dx_GridControl = New DevExpress.XtraGrid.GridControl()
        Me.dx_GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_FieldName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_ColumnName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_ri_TextEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.dx_col_Action = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_ri_Action = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.dx_ri_ItemDateEdit = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.dx_ri_CheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.dx_ri_gle = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_ile_Values = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.dx_wp_Completion = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.dx_wp_Progress = New DevExpress.XtraWizard.WizardPage()
        Me.dx_GridControl_Results = New DevExpress.XtraGrid.GridControl()
        Me.dx_GridView_Results = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_ProgressBarControl = New DevExpress.XtraEditors.ProgressBarControl()
        Me.dx_wp_Sheets = New DevExpress.XtraWizard.WizardPage()
        Me.dxGridControl_Sheets = New DevExpress.XtraGrid.GridControl()
        Me.dx_TileView_Sheets = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.dx_tvc_Name = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.dx_tvc_Remarks = New DevExpress.XtraGrid.Columns.TileViewColumn()
        CType(Me.WizardControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl.SuspendLayout()
        Me.dx_wp_Columns.SuspendLayout()
        CType(Me.dx_GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ri_TextEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ri_Action, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ri_ItemDateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ri_ItemDateEdit.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ri_CheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ri_gle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ile_Values, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dx_wp_Progress.SuspendLayout()
        CType(Me.dx_GridControl_Results, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_GridView_Results, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ProgressBarControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dx_wp_Sheets.SuspendLayout()
        CType(Me.dxGridControl_Sheets, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_TileView_Sheets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardControl
        '
        Me.WizardControl.CancelText = "Ακυρο"
        Me.WizardControl.Controls.Add(Me.dx_wp_Welcome)
        Me.WizardControl.Controls.Add(Me.dx_wp_Columns)
        Me.WizardControl.Controls.Add(Me.dx_wp_Completion)
        Me.WizardControl.Controls.Add(Me.dx_wp_Progress)
        Me.WizardControl.Controls.Add(Me.dx_wp_Sheets)
        Me.WizardControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl.Name = "WizardControl"
        Me.WizardControl.NextText = "&Επόμενο >"
        Me.WizardControl.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.dx_wp_Welcome, Me.dx_wp_Sheets, Me.dx_wp_Columns, Me.dx_wp_Progress, Me.dx_wp_Completion})
        Me.WizardControl.PreviousText = "< &Προηγούμενο"
        Me.WizardControl.Size = New System.Drawing.Size(807, 432)
        '
        'dx_wp_Welcome
        '
        Me.dx_wp_Welcome.IntroductionText = "Αυτός ο οδηγός βοηθάει στην εισαγωγή δεδομένων από διάφορες μορφές αρχείων"
        Me.dx_wp_Welcome.Name = "dx_wp_Welcome"
        Me.dx_wp_Welcome.ProceedText = "Για να συνεχίσετε κάντε κλικ στο κουμπί  ΕΠΟΜΕΝΟ"
        Me.dx_wp_Welcome.Size = New System.Drawing.Size(590, 300)
        Me.dx_wp_Welcome.Text = "Καλώς ήλθατε στον οδηγό εισαγωγής δεδομένων"
        '
        'dx_wp_Columns
        '
        Me.dx_wp_Columns.Controls.Add(Me.dx_GridControl)
        Me.dx_wp_Columns.DescriptionText = "Συμπληρώστε με προσοχή τις παραμέτρους του παρακάτω πίνακα"
        Me.dx_wp_Columns.Name = "dx_wp_Columns"
        Me.dx_wp_Columns.Size = New System.Drawing.Size(775, 289)
        Me.dx_wp_Columns.Text = "Αντιστοίχηση στηλών"
        '
        'dx_GridControl
        '
        Me.dx_GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dx_GridControl.Location = New System.Drawing.Point(0, 0)
        Me.dx_GridControl.MainView = Me.dx_GridView
        Me.dx_GridControl.Name = "dx_GridControl"
        Me.dx_GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.dx_ri_TextEdit, Me.dx_ri_ItemDateEdit, Me.dx_ri_CheckEdit, Me.dx_ri_Action, Me.dx_ri_gle, Me.dx_ile_Values})
        Me.dx_GridControl.Size = New System.Drawing.Size(775, 289)
        Me.dx_GridControl.TabIndex = 0
        Me.dx_GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dx_GridView})
        '
        'dx_GridView
        '
        Me.dx_GridView.AutoFillColumn = Me.GridColumn1
        Me.dx_GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.dx_col_FieldName, Me.dx_col_ColumnName, Me.dx_col_Action, Me.GridColumn1})
        Me.dx_GridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.dx_GridView.GridControl = Me.dx_GridControl
        Me.dx_GridView.Name = "dx_GridView"
        Me.dx_GridView.OptionsCustomization.AllowColumnMoving = False
        Me.dx_GridView.OptionsCustomization.AllowColumnResizing = False
        Me.dx_GridView.OptionsCustomization.AllowFilter = False
        Me.dx_GridView.OptionsCustomization.AllowGroup = False
        Me.dx_GridView.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_GridView.OptionsCustomization.AllowQuickHideColumns = False
        Me.dx_GridView.OptionsCustomization.AllowSort = False
        Me.dx_GridView.OptionsCustomization.UseAdvancedCustomizationForm = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_GridView.OptionsMenu.EnableColumnMenu = False
        Me.dx_GridView.OptionsMenu.EnableFooterMenu = False
        Me.dx_GridView.OptionsMenu.EnableGroupPanelMenu = False
        Me.dx_GridView.OptionsMenu.ShowAutoFilterRowItem = False
        Me.dx_GridView.OptionsMenu.ShowDateTimeGroupIntervalItems = False
        Me.dx_GridView.OptionsMenu.ShowGroupSortSummaryItems = False
        Me.dx_GridView.OptionsMenu.ShowSplitItem = False
        Me.dx_GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.dx_GridView.OptionsView.AllowHtmlDrawGroups = False
        Me.dx_GridView.OptionsView.ShowDetailButtons = False
        Me.dx_GridView.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.dx_GridView.OptionsView.ShowGroupPanel = False
        Me.dx_GridView.OptionsView.ShowIndicator = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowFocus = False
        Me.GridColumn1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn1.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn1.OptionsColumn.AllowMove = False
        Me.GridColumn1.OptionsColumn.AllowShowHide = False
        Me.GridColumn1.OptionsColumn.AllowSize = False
        Me.GridColumn1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn1.OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.GridColumn1.OptionsColumn.ShowCaption = False
        Me.GridColumn1.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn1.OptionsColumn.ShowInExpressionEditor = False
        Me.GridColumn1.OptionsColumn.TabStop = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 3
        Me.GridColumn1.Width = 227
        '
        'dx_col_FieldName
        '
        Me.dx_col_FieldName.Caption = "Πεδίο βάσης δεδομένων"
        Me.dx_col_FieldName.FieldName = "FieldName"
        Me.dx_col_FieldName.Name = "dx_col_FieldName"
        Me.dx_col_FieldName.OptionsColumn.AllowEdit = False
        Me.dx_col_FieldName.Visible = True
        Me.dx_col_FieldName.VisibleIndex = 0
        Me.dx_col_FieldName.Width = 153
        '
        'dx_col_ColumnName
        '
        Me.dx_col_ColumnName.Caption = "Στήλη αρχείου"
        Me.dx_col_ColumnName.ColumnEdit = Me.dx_ri_TextEdit
        Me.dx_col_ColumnName.FieldName = "ColumnName"
        Me.dx_col_ColumnName.Name = "dx_col_ColumnName"
        Me.dx_col_ColumnName.Visible = True
        Me.dx_col_ColumnName.VisibleIndex = 2
        Me.dx_col_ColumnName.Width = 239
        '
        'dx_ri_TextEdit
        '
        Me.dx_ri_TextEdit.AutoHeight = False
        Me.dx_ri_TextEdit.Name = "dx_ri_TextEdit"
        Me.dx_ri_TextEdit.ReadOnly = True
        '
        'dx_col_Action
        '
        Me.dx_col_Action.Caption = "Ενέργεια"
        Me.dx_col_Action.ColumnEdit = Me.dx_ri_Action
        Me.dx_col_Action.FieldName = "Action"
        Me.dx_col_Action.Name = "dx_col_Action"
        Me.dx_col_Action.Visible = True
        Me.dx_col_Action.VisibleIndex = 1
        Me.dx_col_Action.Width = 154
        '
        'dx_ri_Action
        '
        Me.dx_ri_Action.AutoHeight = False
        Me.dx_ri_Action.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_ri_Action.EditValueChangedDelay = 500
        Me.dx_ri_Action.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_ri_Action.Name = "dx_ri_Action"
        Me.dx_ri_Action.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'dx_ri_ItemDateEdit
        '
        Me.dx_ri_ItemDateEdit.AutoHeight = False
        Me.dx_ri_ItemDateEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_ri_ItemDateEdit.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_ri_ItemDateEdit.Name = "dx_ri_ItemDateEdit"
        '
        'dx_ri_CheckEdit
        '
        Me.dx_ri_CheckEdit.AutoHeight = False
        Me.dx_ri_CheckEdit.Name = "dx_ri_CheckEdit"
        '
        'dx_ri_gle
        '
        Me.dx_ri_gle.AutoHeight = False
        Me.dx_ri_gle.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_ri_gle.Name = "dx_ri_gle"
        Me.dx_ri_gle.PopupView = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'dx_ile_Values
        '
        Me.dx_ile_Values.AutoHeight = False
        Me.dx_ile_Values.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_ile_Values.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("OID", "Κλειδί", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DESCRIPTION", "Περιγραφή")})
        Me.dx_ile_Values.DisplayMember = "DESCRIPTION"
        Me.dx_ile_Values.Name = "dx_ile_Values"
        Me.dx_ile_Values.ValueMember = "OID"
        '
        'dx_wp_Completion
        '
        Me.dx_wp_Completion.FinishText = "Εχετε ολοκληρώσει με επιτυχία την εισαγωγή του αρχείου"
        Me.dx_wp_Completion.Name = "dx_wp_Completion"
        Me.dx_wp_Completion.ProceedText = "Για να τερματίσετε τον οδηγό κάντε κλικ στο κουμπί  ΤΕΡΜΑΤΙΣΜΟΣ"
        Me.dx_wp_Completion.Size = New System.Drawing.Size(590, 300)
        Me.dx_wp_Completion.Text = "Ολοκλήρωση διαδικασίας"
        '
        'dx_wp_Progress
        '
        Me.dx_wp_Progress.Controls.Add(Me.dx_GridControl_Results)
        Me.dx_wp_Progress.Controls.Add(Me.dx_ProgressBarControl)
        Me.dx_wp_Progress.DescriptionText = "Στην τρέχουσα σελίδα βλέπετε την εξέλιξη της εισαγωγής των εγγραφών στο αρχείο"
        Me.dx_wp_Progress.Name = "dx_wp_Progress"
        Me.dx_wp_Progress.Size = New System.Drawing.Size(775, 289)
        Me.dx_wp_Progress.Text = "Ενημέρωση αρχείου"
        '
        'dx_GridControl_Results
        '
        Me.dx_GridControl_Results.Location = New System.Drawing.Point(23, 83)
        Me.dx_GridControl_Results.MainView = Me.dx_GridView_Results
        Me.dx_GridControl_Results.Name = "dx_GridControl_Results"
        Me.dx_GridControl_Results.Size = New System.Drawing.Size(731, 200)
        Me.dx_GridControl_Results.TabIndex = 1
        Me.dx_GridControl_Results.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dx_GridView_Results})
        '
        'dx_GridView_Results
        '
        Me.dx_GridView_Results.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.dx_GridView_Results.GridControl = Me.dx_GridControl_Results
        Me.dx_GridView_Results.Name = "dx_GridView_Results"
        Me.dx_GridView_Results.OptionsBehavior.Editable = False
        Me.dx_GridView_Results.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.dx_GridView_Results.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.dx_GridView_Results.OptionsSelection.MultiSelect = True
        Me.dx_GridView_Results.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_GridView_Results.OptionsSelection.UseIndicatorForSelection = False
        Me.dx_GridView_Results.OptionsView.AllowHtmlDrawGroups = False
        Me.dx_GridView_Results.OptionsView.ColumnAutoWidth = False
        Me.dx_GridView_Results.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.dx_GridView_Results.OptionsView.ShowGroupPanel = False
        '
        'dx_ProgressBarControl
        '
        Me.dx_ProgressBarControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dx_ProgressBarControl.Location = New System.Drawing.Point(23, 29)
        Me.dx_ProgressBarControl.Name = "dx_ProgressBarControl"
        Me.dx_ProgressBarControl.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_ProgressBarControl.Properties.ShowTitle = True
        Me.dx_ProgressBarControl.Size = New System.Drawing.Size(731, 47)
        Me.dx_ProgressBarControl.TabIndex = 0
        '
        'dx_wp_Sheets
        '
        Me.dx_wp_Sheets.Controls.Add(Me.dxGridControl_Sheets)
        Me.dx_wp_Sheets.DescriptionText = "Επιλέξτε "
        Me.dx_wp_Sheets.Name = "dx_wp_Sheets"
        Me.dx_wp_Sheets.Size = New System.Drawing.Size(775, 289)
        Me.dx_wp_Sheets.Text = "Επιλογή φύλλου εργασίας"
        '
        'dxGridControl_Sheets
        '
        Me.dxGridControl_Sheets.Location = New System.Drawing.Point(96, 77)
        Me.dxGridControl_Sheets.MainView = Me.dx_TileView_Sheets
        Me.dxGridControl_Sheets.Name = "dxGridControl_Sheets"
        Me.dxGridControl_Sheets.Size = New System.Drawing.Size(400, 200)
        Me.dxGridControl_Sheets.TabIndex = 0
        Me.dxGridControl_Sheets.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dx_TileView_Sheets})
        '
        'dx_TileView_Sheets
        '
        Me.dx_TileView_Sheets.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.dx_tvc_Name, Me.dx_tvc_Remarks})
        Me.dx_TileView_Sheets.GridControl = Me.dxGridControl_Sheets
        Me.dx_TileView_Sheets.Name = "dx_TileView_Sheets"
        Me.dx_TileView_Sheets.OptionsTiles.ItemSize = New System.Drawing.Size(180, 65)
        Me.dx_TileView_Sheets.OptionsTiles.RowCount = 0
        TableColumnDefinition1.Length.Value = 51.0R
        Me.dx_TileView_Sheets.TileColumns.Add(TableColumnDefinition1)
        Me.dx_TileView_Sheets.TileRows.Add(TableRowDefinition1)
        Me.dx_TileView_Sheets.TileRows.Add(TableRowDefinition2)
        Me.dx_TileView_Sheets.TileRows.Add(TableRowDefinition3)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.dx_tvc_Name
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.Text = "dx_tvc_Name"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.Column = Me.dx_tvc_Remarks
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.RowIndex = 1
        TileViewItemElement2.Text = "dx_tvc_Remarks"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.dx_TileView_Sheets.TileTemplate.Add(TileViewItemElement1)
        Me.dx_TileView_Sheets.TileTemplate.Add(TileViewItemElement2)
        '
        'dx_tvc_Name
        '
        Me.dx_tvc_Name.Caption = "Ονομα"
        Me.dx_tvc_Name.FieldName = "Name"
        Me.dx_tvc_Name.Name = "dx_tvc_Name"
        Me.dx_tvc_Name.Visible = True
        Me.dx_tvc_Name.VisibleIndex = 0
        '
        'dx_tvc_Remarks
        '
        Me.dx_tvc_Remarks.Caption = "Σχόλια"
        Me.dx_tvc_Remarks.FieldName = "Remarks"
        Me.dx_tvc_Remarks.Name = "dx_tvc_Remarks"
        Me.dx_tvc_Remarks.Visible = True
        Me.dx_tvc_Remarks.VisibleIndex = 1
        '
        'frmColumnMatch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(807, 432)
        Me.Controls.Add(Me.WizardControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmColumnMatch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Εισαγωγή δεδομένων από αρχείο"
        CType(Me.WizardControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl.ResumeLayout(False)
        Me.dx_wp_Columns.ResumeLayout(False)
        CType(Me.dx_GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ri_TextEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ri_Action, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ri_ItemDateEdit.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ri_ItemDateEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ri_CheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ri_gle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ile_Values, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dx_wp_Progress.ResumeLayout(False)
        CType(Me.dx_GridControl_Results, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_GridView_Results, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ProgressBarControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dx_wp_Sheets.ResumeLayout(False)
        CType(Me.dxGridControl_Sheets, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_TileView_Sheets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents WizardControl As XtraWizard.WizardControl
    Friend WithEvents dx_wp_Welcome As XtraWizard.WelcomeWizardPage
    Friend WithEvents dx_wp_Columns As XtraWizard.WizardPage
    Friend WithEvents dx_wp_Completion As XtraWizard.CompletionWizardPage
    Friend WithEvents dx_GridControl As XtraGrid.GridControl
    Friend WithEvents dx_GridView As XtraGrid.Views.Grid.GridView
    Friend WithEvents dx_col_FieldName As XtraGrid.Columns.GridColumn
    Friend WithEvents dx_col_ColumnName As XtraGrid.Columns.GridColumn
    Friend WithEvents dx_col_Action As XtraGrid.Columns.GridColumn
    Friend WithEvents dx_ri_TextEdit As XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dx_ri_ItemDateEdit As XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents dx_ri_CheckEdit As XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents dx_ri_Action As XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents GridColumn1 As XtraGrid.Columns.GridColumn
    Friend WithEvents dx_wp_Progress As XtraWizard.WizardPage
    Friend WithEvents dx_ri_gle As XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As XtraGrid.Views.Grid.GridView
    Friend WithEvents dx_ProgressBarControl As XtraEditors.ProgressBarControl
    Friend WithEvents dx_GridControl_Results As Global.DevExpress.XtraGrid.GridControl
    Friend WithEvents dx_GridView_Results As Global.DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dx_ile_Values As Global.DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents dx_wp_Sheets As Global.DevExpress.XtraWizard.WizardPage
    Friend WithEvents dxGridControl_Sheets As Global.DevExpress.XtraGrid.GridControl
    Friend WithEvents dx_TileView_Sheets As Global.DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents dx_tvc_Name As Global.DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents dx_tvc_Remarks As Global.DevExpress.XtraGrid.Columns.TileViewColumn
End Class
