Imports DevExpress.Utils
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting

Imports NortaVan.UI.BaseObjects

Partial Class uc_BulkPrint
    Inherits oXtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough>
    Private Sub InitializeComponent()
        Me.components = New ComponentModel.Container()
        Dim ColumnDefinition1 As ColumnDefinition = New ColumnDefinition()
        Dim ColumnDefinition2 As ColumnDefinition = New ColumnDefinition()
        Dim RowDefinition1 As RowDefinition = New RowDefinition()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(uc_BulkPrint))
        Dim ColumnDefinition3 As ColumnDefinition = New ColumnDefinition()
        Dim ColumnDefinition4 As ColumnDefinition = New ColumnDefinition()
        Dim RowDefinition2 As RowDefinition = New RowDefinition()
        Dim RowDefinition3 As RowDefinition = New RowDefinition()
        Dim RowDefinition4 As RowDefinition = New RowDefinition()
        Dim RowDefinition5 As RowDefinition = New RowDefinition()
        Dim RowDefinition6 As RowDefinition = New RowDefinition()
        Dim RowDefinition7 As RowDefinition = New RowDefinition()
        Dim RowDefinition8 As RowDefinition = New RowDefinition()
        Dim RowDefinition9 As RowDefinition = New RowDefinition()
        Dim RowDefinition10 As RowDefinition = New RowDefinition()
        Dim RowDefinition11 As RowDefinition = New RowDefinition()
        Dim RowDefinition12 As RowDefinition = New RowDefinition()
        Dim RowDefinition13 As RowDefinition = New RowDefinition()
        Dim RowDefinition14 As RowDefinition = New RowDefinition()
        Dim RowDefinition15 As RowDefinition = New RowDefinition()
        Dim RowDefinition16 As RowDefinition = New RowDefinition()
        Me.ProgressBarControl = New DevExpress.XtraEditors.ProgressBarControl()
        Me.dx_sb_print = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_de_ShipmentStartTime = New DevExpress.XtraEditors.DateEdit()
        Me.dx_me_remarks = New DevExpress.XtraEditors.MemoEdit()
        Me.dx_lke_Printer = New DevExpress.XtraEditors.LookUpEdit()
        Me.dx_GridControl = New DevExpress.XtraGrid.GridControl()
        Me.dx_views_main = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_col_Remarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_Sort = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_Type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_Customer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_Serie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_Route = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_Invoice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_Number = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_Printed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_Branch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_Truck = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_PaymentMethod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_PreTaxAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_Tax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_PayableAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_Entity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_ri_iicbe_Entity = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.SvgImageCollection = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.dx_col_Advertisement = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_Collaborator = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_ri_icbe_Entity = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.dx_lci_Grid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Date = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_printer = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Remarks = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.dx_lci_Progress = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_print = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lcg_Options = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_lci_errors = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_me_errors = New DevExpress.XtraEditors.MemoEdit()
        Me.dx_lci_ReportSource = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_cbe_Report = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dx_lci_ShippingMethod = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_gle_ShippingMethod = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.dx_views_ShippingMethod = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_col_sm_OID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_sm_DESCRIPTION = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_lci_ShippingPurpose = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_gle_ShippingPurpose = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.dx_View_ShippingPurpose = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_col_sp_OID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_sp_DESCRIPTION = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_lci_PaymentMethod = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_gle_PaymentMethod = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.dx_view_PaymentMethod = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_col_pm_OID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_pm_DESCRIPTION = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_lci_Terminal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_gle_Terminal = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.dx_view_pos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_col_tr_OID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_col_tr_DESCRIPTION = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DxErrorProvider = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_de_ShipmentStartTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_de_ShipmentStartTime.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_me_remarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lke_Printer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_views_main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ri_iicbe_Entity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ri_icbe_Entity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Date, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_printer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Remarks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Progress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_print, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_Options, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_errors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_me_errors.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_ReportSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_cbe_Report.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_ShippingMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_gle_ShippingMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_views_ShippingMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_ShippingPurpose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_gle_ShippingPurpose.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_View_ShippingPurpose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_PaymentMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_gle_PaymentMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_view_PaymentMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Terminal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_gle_Terminal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_view_pos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_me_errors)
        Me.LayoutControl.Controls.Add(Me.dx_GridControl)
        Me.LayoutControl.Controls.Add(Me.dx_sb_print)
        Me.LayoutControl.Controls.Add(Me.ProgressBarControl)
        Me.LayoutControl.Controls.Add(Me.dx_de_ShipmentStartTime)
        Me.LayoutControl.Controls.Add(Me.dx_me_remarks)
        Me.LayoutControl.Controls.Add(Me.dx_lke_Printer)
        Me.LayoutControl.Controls.Add(Me.dx_gle_ShippingMethod)
        Me.LayoutControl.Controls.Add(Me.dx_gle_ShippingPurpose)
        Me.LayoutControl.Controls.Add(Me.dx_gle_PaymentMethod)
        Me.LayoutControl.Controls.Add(Me.dx_gle_Terminal)
        Me.LayoutControl.Controls.Add(Me.dx_cbe_Report)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(267, -809, 710, 620)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsCustomizationForm.SnapMode = DevExpress.Utils.Controls.SnapMode.All
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInLayoutControl
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(1200, 550)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Grid, Me.dx_lcg_Options})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 100.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition2.Width = 350.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2})
        RowDefinition1.Height = 100.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(1200, 550)
        '
        'ProgressBarControl
        '
        Me.ProgressBarControl.Location = New System.Drawing.Point(854, 350)
        Me.ProgressBarControl.Name = "ProgressBarControl"
        Me.ProgressBarControl.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ProgressBarControl.Properties.ShowTitle = True
        Me.ProgressBarControl.Size = New System.Drawing.Size(322, 32)
        Me.ProgressBarControl.StyleController = Me.LayoutControl
        Me.ProgressBarControl.TabIndex = 18
        '
        'dx_sb_print
        '
        Me.dx_sb_print.Enabled = False
        Me.dx_sb_print.Location = New System.Drawing.Point(854, 386)
        Me.dx_sb_print.Name = "dx_sb_print"
        Me.dx_sb_print.Size = New System.Drawing.Size(322, 22)
        Me.dx_sb_print.StyleController = Me.LayoutControl
        Me.dx_sb_print.TabIndex = 21
        Me.dx_sb_print.TabStop = False
        Me.dx_sb_print.Text = "Εκτύπωση"
        '
        'dx_de_ShipmentStartTime
        '
        Me.dx_de_ShipmentStartTime.EditValue = Nothing
        Me.dx_de_ShipmentStartTime.Location = New System.Drawing.Point(948, 90)
        Me.dx_de_ShipmentStartTime.Name = "dx_de_ShipmentStartTime"
        Me.dx_de_ShipmentStartTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_de_ShipmentStartTime.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_de_ShipmentStartTime.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_de_ShipmentStartTime.Properties.DisplayFormat.FormatString = "ddd dd MMM yyyy HH:mm"
        Me.dx_de_ShipmentStartTime.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dx_de_ShipmentStartTime.Properties.EditValueChangedDelay = 100
        Me.dx_de_ShipmentStartTime.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_de_ShipmentStartTime.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_de_ShipmentStartTime.Properties.ValidateOnEnterKey = True
        Me.dx_de_ShipmentStartTime.Size = New System.Drawing.Size(228, 20)
        Me.dx_de_ShipmentStartTime.StyleController = Me.LayoutControl
        Me.dx_de_ShipmentStartTime.TabIndex = 11
        '
        'dx_me_remarks
        '
        Me.dx_me_remarks.Enabled = False
        Me.dx_me_remarks.Location = New System.Drawing.Point(948, 230)
        Me.dx_me_remarks.Name = "dx_me_remarks"
        Me.dx_me_remarks.Size = New System.Drawing.Size(228, 96)
        Me.dx_me_remarks.StyleController = Me.LayoutControl
        Me.dx_me_remarks.TabIndex = 16
        '
        'dx_lke_Printer
        '
        Me.dx_lke_Printer.Location = New System.Drawing.Point(948, 42)
        Me.dx_lke_Printer.Name = "dx_lke_Printer"
        Me.dx_lke_Printer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_lke_Printer.Properties.EditValueChangedDelay = 500
        Me.dx_lke_Printer.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_lke_Printer.Properties.NullText = ""
        Me.dx_lke_Printer.Properties.PopupSizeable = False
        Me.dx_lke_Printer.Size = New System.Drawing.Size(228, 20)
        Me.dx_lke_Printer.StyleController = Me.LayoutControl
        Me.dx_lke_Printer.TabIndex = 13
        '
        'dx_GridControl
        '
        Me.dx_GridControl.Location = New System.Drawing.Point(12, 12)
        Me.dx_GridControl.MainView = Me.dx_views_main
        Me.dx_GridControl.Name = "dx_GridControl"
        Me.dx_GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.dx_ri_icbe_Entity, Me.dx_ri_iicbe_Entity})
        Me.dx_GridControl.Size = New System.Drawing.Size(826, 526)
        Me.dx_GridControl.TabIndex = 22
        Me.dx_GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dx_views_main})
        '
        'dx_views_main
        '
        Me.dx_views_main.AutoFillColumn = Me.dx_col_Remarks
        Me.dx_views_main.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.dx_col_Sort, Me.dx_col_Type, Me.dx_col_Customer, Me.dx_col_Serie, Me.dx_col_Route, Me.dx_col_Invoice, Me.dx_col_Number, Me.dx_col_Printed, Me.dx_col_Branch, Me.dx_col_Remarks, Me.dx_col_Truck, Me.dx_col_PaymentMethod, Me.dx_col_PreTaxAmount, Me.dx_col_Tax, Me.dx_col_PayableAmount, Me.dx_col_Entity, Me.dx_col_Advertisement, Me.dx_col_Collaborator})
        Me.dx_views_main.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.dx_views_main.GridControl = Me.dx_GridControl
        Me.dx_views_main.Name = "dx_views_main"
        Me.dx_views_main.OptionsBehavior.Editable = False
        Me.dx_views_main.OptionsDetail.EnableMasterViewMode = False
        Me.dx_views_main.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.dx_views_main.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.dx_views_main.OptionsSelection.MultiSelect = True
        Me.dx_views_main.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.dx_views_main.OptionsView.ColumnAutoWidth = False
        Me.dx_views_main.OptionsView.ShowFooter = True
        Me.dx_views_main.OptionsView.ShowGroupPanel = False
        Me.dx_views_main.RowHeight = 30
        '
        'dx_col_Remarks
        '
        Me.dx_col_Remarks.Caption = "Παρατηρήσεις"
        Me.dx_col_Remarks.FieldName = "Appointment.Description"
        Me.dx_col_Remarks.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Right
        Me.dx_col_Remarks.Name = "dx_col_Remarks"
        Me.dx_col_Remarks.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_col_Remarks.OptionsFilter.AllowFilter = False
        Me.dx_col_Remarks.Visible = True
        Me.dx_col_Remarks.VisibleIndex = 18
        Me.dx_col_Remarks.Width = 132
        '
        'dx_col_Sort
        '
        Me.dx_col_Sort.Caption = "α/α"
        Me.dx_col_Sort.FieldName = "Appointment.Sort"
        Me.dx_col_Sort.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.dx_col_Sort.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.dx_col_Sort.ImageOptions.SvgImage = CType(resources.GetObject("dx_col_Sort.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_col_Sort.ImageOptions.SvgImageSize = New System.Drawing.Size(18, 18)
        Me.dx_col_Sort.Name = "dx_col_Sort"
        Me.dx_col_Sort.OptionsColumn.AllowMove = False
        Me.dx_col_Sort.OptionsColumn.AllowShowHide = False
        Me.dx_col_Sort.OptionsColumn.AllowSize = False
        Me.dx_col_Sort.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_col_Sort.OptionsColumn.FixedWidth = True
        Me.dx_col_Sort.OptionsColumn.ShowCaption = False
        Me.dx_col_Sort.OptionsFilter.AllowAutoFilter = False
        Me.dx_col_Sort.OptionsFilter.AllowFilter = False
        Me.dx_col_Sort.Visible = True
        Me.dx_col_Sort.VisibleIndex = 2
        Me.dx_col_Sort.Width = 32
        '
        'dx_col_Type
        '
        Me.dx_col_Type.Caption = "Τύπος"
        Me.dx_col_Type.FieldName = "Document.TYPE.CODE"
        Me.dx_col_Type.Name = "dx_col_Type"
        Me.dx_col_Type.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_col_Type.OptionsFilter.AllowAutoFilter = False
        Me.dx_col_Type.OptionsFilter.AllowFilter = False
        Me.dx_col_Type.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Document.TYPE.CODE", "{n0}")})
        Me.dx_col_Type.Visible = True
        Me.dx_col_Type.VisibleIndex = 8
        Me.dx_col_Type.Width = 49
        '
        'dx_col_Customer
        '
        Me.dx_col_Customer.Caption = "Πελάτης"
        Me.dx_col_Customer.FieldName = "Document.ACCEPTER.FullName"
        Me.dx_col_Customer.ImageOptions.SvgImage = CType(resources.GetObject("dx_col_Customer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_col_Customer.ImageOptions.SvgImageSize = New System.Drawing.Size(18, 18)
        Me.dx_col_Customer.Name = "dx_col_Customer"
        Me.dx_col_Customer.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_col_Customer.OptionsFilter.AllowAutoFilter = False
        Me.dx_col_Customer.OptionsFilter.AllowFilter = False
        Me.dx_col_Customer.Visible = True
        Me.dx_col_Customer.VisibleIndex = 7
        Me.dx_col_Customer.Width = 241
        '
        'dx_col_Serie
        '
        Me.dx_col_Serie.Caption = "Σειρά"
        Me.dx_col_Serie.FieldName = "Document.SERIE.CODE"
        Me.dx_col_Serie.Name = "dx_col_Serie"
        Me.dx_col_Serie.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_col_Serie.OptionsFilter.AllowAutoFilter = False
        Me.dx_col_Serie.OptionsFilter.AllowFilter = False
        Me.dx_col_Serie.Visible = True
        Me.dx_col_Serie.VisibleIndex = 9
        Me.dx_col_Serie.Width = 59
        '
        'dx_col_Route
        '
        Me.dx_col_Route.Caption = "Δρομολόγιο"
        Me.dx_col_Route.FieldName = "Appointment.Route.DESCRIPTION"
        Me.dx_col_Route.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.dx_col_Route.ImageOptions.SvgImage = CType(resources.GetObject("dx_col_Route.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_col_Route.ImageOptions.SvgImageSize = New System.Drawing.Size(18, 18)
        Me.dx_col_Route.Name = "dx_col_Route"
        Me.dx_col_Route.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_col_Route.Visible = True
        Me.dx_col_Route.VisibleIndex = 4
        Me.dx_col_Route.Width = 103
        '
        'dx_col_Invoice
        '
        Me.dx_col_Invoice.Caption = "Τιμολόγιο"
        Me.dx_col_Invoice.FieldName = "Document.ACCEPTER.Wholesale"
        Me.dx_col_Invoice.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.dx_col_Invoice.ImageOptions.SvgImage = CType(resources.GetObject("dx_col_Invoice.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_col_Invoice.ImageOptions.SvgImageSize = New System.Drawing.Size(18, 18)
        Me.dx_col_Invoice.Name = "dx_col_Invoice"
        Me.dx_col_Invoice.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_col_Invoice.OptionsColumn.FixedWidth = True
        Me.dx_col_Invoice.OptionsColumn.ShowCaption = False
        Me.dx_col_Invoice.OptionsFilter.AllowAutoFilter = False
        Me.dx_col_Invoice.OptionsFilter.AllowFilter = False
        Me.dx_col_Invoice.Visible = True
        Me.dx_col_Invoice.VisibleIndex = 10
        Me.dx_col_Invoice.Width = 30
        '
        'dx_col_Number
        '
        Me.dx_col_Number.Caption = "Αριθμός"
        Me.dx_col_Number.FieldName = "Document.NUMBER"
        Me.dx_col_Number.Name = "dx_col_Number"
        Me.dx_col_Number.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_col_Number.OptionsFilter.AllowAutoFilter = False
        Me.dx_col_Number.OptionsFilter.AllowFilter = False
        Me.dx_col_Number.Visible = True
        Me.dx_col_Number.VisibleIndex = 11
        Me.dx_col_Number.Width = 65
        '
        'dx_col_Printed
        '
        Me.dx_col_Printed.Caption = "Εκτυπωμένο"
        Me.dx_col_Printed.FieldName = "Document.PRINTED"
        Me.dx_col_Printed.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.dx_col_Printed.ImageOptions.SvgImage = CType(resources.GetObject("dx_col_Printed.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_col_Printed.ImageOptions.SvgImageSize = New System.Drawing.Size(18, 18)
        Me.dx_col_Printed.Name = "dx_col_Printed"
        Me.dx_col_Printed.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_col_Printed.OptionsColumn.FixedWidth = True
        Me.dx_col_Printed.OptionsColumn.ShowCaption = False
        Me.dx_col_Printed.Visible = True
        Me.dx_col_Printed.VisibleIndex = 12
        Me.dx_col_Printed.Width = 40
        '
        'dx_col_Branch
        '
        Me.dx_col_Branch.Caption = "Υποκατάστημα"
        Me.dx_col_Branch.FieldName = "Document.Branch.ICON"
        Me.dx_col_Branch.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.dx_col_Branch.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.dx_col_Branch.ImageOptions.SvgImage = CType(resources.GetObject("dx_col_Branch.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_col_Branch.ImageOptions.SvgImageSize = New System.Drawing.Size(18, 18)
        Me.dx_col_Branch.Name = "dx_col_Branch"
        Me.dx_col_Branch.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_col_Branch.OptionsColumn.ShowCaption = False
        Me.dx_col_Branch.Visible = True
        Me.dx_col_Branch.VisibleIndex = 1
        Me.dx_col_Branch.Width = 38
        '
        'dx_col_Truck
        '
        Me.dx_col_Truck.Caption = "Οχημα"
        Me.dx_col_Truck.FieldName = "Document.Truck.Plate"
        Me.dx_col_Truck.Name = "dx_col_Truck"
        Me.dx_col_Truck.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_col_Truck.OptionsFilter.AllowFilter = False
        Me.dx_col_Truck.Visible = True
        Me.dx_col_Truck.VisibleIndex = 13
        '
        'dx_col_PaymentMethod
        '
        Me.dx_col_PaymentMethod.Caption = "Πληρωμή"
        Me.dx_col_PaymentMethod.FieldName = "Document.PaymentMethod.DESCRIPTION"
        Me.dx_col_PaymentMethod.Name = "dx_col_PaymentMethod"
        Me.dx_col_PaymentMethod.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_col_PaymentMethod.OptionsFilter.AllowFilter = False
        Me.dx_col_PaymentMethod.Visible = True
        Me.dx_col_PaymentMethod.VisibleIndex = 14
        '
        'dx_col_PreTaxAmount
        '
        Me.dx_col_PreTaxAmount.Caption = "Αξία"
        Me.dx_col_PreTaxAmount.DisplayFormat.FormatString = "c2"
        Me.dx_col_PreTaxAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dx_col_PreTaxAmount.FieldName = "Document.Delivery.PreTaxAmount"
        Me.dx_col_PreTaxAmount.Name = "dx_col_PreTaxAmount"
        Me.dx_col_PreTaxAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Document.Delivery.PreTaxAmount", "{0:c2}")})
        Me.dx_col_PreTaxAmount.Visible = True
        Me.dx_col_PreTaxAmount.VisibleIndex = 15
        '
        'dx_col_Tax
        '
        Me.dx_col_Tax.AccessibleDescription = ""
        Me.dx_col_Tax.Caption = "ΦΠΑ"
        Me.dx_col_Tax.DisplayFormat.FormatString = "c2"
        Me.dx_col_Tax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dx_col_Tax.FieldName = "Document.Delivery.Tax"
        Me.dx_col_Tax.Name = "dx_col_Tax"
        Me.dx_col_Tax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Document.Delivery.Tax", "{0:c2}")})
        Me.dx_col_Tax.Visible = True
        Me.dx_col_Tax.VisibleIndex = 16
        '
        'dx_col_PayableAmount
        '
        Me.dx_col_PayableAmount.Caption = "Πληρωτέο"
        Me.dx_col_PayableAmount.DisplayFormat.FormatString = "c2"
        Me.dx_col_PayableAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dx_col_PayableAmount.FieldName = "Document.Delivery.PayableAmount"
        Me.dx_col_PayableAmount.Name = "dx_col_PayableAmount"
        Me.dx_col_PayableAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Document.Delivery.PayableAmount", "{0:c2}")})
        Me.dx_col_PayableAmount.Visible = True
        Me.dx_col_PayableAmount.VisibleIndex = 17
        '
        'dx_col_Entity
        '
        Me.dx_col_Entity.Caption = "Κατηγορία"
        Me.dx_col_Entity.ColumnEdit = Me.dx_ri_iicbe_Entity
        Me.dx_col_Entity.FieldName = "Document.EntityType"
        Me.dx_col_Entity.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.dx_col_Entity.Name = "dx_col_Entity"
        Me.dx_col_Entity.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_col_Entity.Visible = True
        Me.dx_col_Entity.VisibleIndex = 3
        Me.dx_col_Entity.Width = 107
        '
        'dx_ri_iicbe_Entity
        '
        Me.dx_ri_iicbe_Entity.AutoHeight = False
        Me.dx_ri_iicbe_Entity.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_ri_iicbe_Entity.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Παραλαβές", "NortaVan.Data.PersistentObjects.Model.Receipt", 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Παραδόσεις", "NortaVan.Data.PersistentObjects.Model.Delivery", 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Πωλήσεις", "NortaVan.Data.PersistentObjects.Model.Sale", 2)})
        Me.dx_ri_iicbe_Entity.Name = "dx_ri_iicbe_Entity"
        Me.dx_ri_iicbe_Entity.SmallImages = Me.SvgImageCollection
        '
        'SvgImageCollection
        '
        Me.SvgImageCollection.Add("actions_arrow4down", "image://svgimages/icon builder/actions_arrow4down.svg")
        Me.SvgImageCollection.Add("actions_arrow4up", "image://svgimages/icon builder/actions_arrow4up.svg")
        Me.SvgImageCollection.Add("business_euro", "image://svgimages/icon builder/business_euro.svg")
        '
        'dx_col_Advertisement
        '
        Me.dx_col_Advertisement.Caption = "Διαφήμιση"
        Me.dx_col_Advertisement.FieldName = "Document.ACCEPTER.Advertisement.DESCRIPTION"
        Me.dx_col_Advertisement.Name = "dx_col_Advertisement"
        Me.dx_col_Advertisement.Visible = True
        Me.dx_col_Advertisement.VisibleIndex = 5
        Me.dx_col_Advertisement.Width = 101
        '
        'dx_col_Collaborator
        '
        Me.dx_col_Collaborator.Caption = "Συνεργάτης"
        Me.dx_col_Collaborator.FieldName = "Document.ACCEPTER.Collaborator.DESCRIPTION"
        Me.dx_col_Collaborator.Name = "dx_col_Collaborator"
        Me.dx_col_Collaborator.Visible = True
        Me.dx_col_Collaborator.VisibleIndex = 6
        '
        'dx_ri_icbe_Entity
        '
        Me.dx_ri_icbe_Entity.AutoHeight = False
        Me.dx_ri_icbe_Entity.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_ri_icbe_Entity.Name = "dx_ri_icbe_Entity"
        '
        'dx_lci_Grid
        '
        Me.dx_lci_Grid.Control = Me.dx_GridControl
        Me.dx_lci_Grid.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_Grid.Name = "dx_lci_Grid"
        Me.dx_lci_Grid.Size = New System.Drawing.Size(830, 530)
        Me.dx_lci_Grid.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Grid.TextVisible = False
        '
        'dx_lci_Date
        '
        Me.dx_lci_Date.Control = Me.dx_de_ShipmentStartTime
        Me.dx_lci_Date.Location = New System.Drawing.Point(0, 48)
        Me.dx_lci_Date.Name = "dx_lci_Date"
        Me.dx_lci_Date.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Date.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_Date.Size = New System.Drawing.Size(326, 24)
        Me.dx_lci_Date.Text = "Ημερ.Αποστολής"
        Me.dx_lci_Date.TextSize = New System.Drawing.Size(90, 13)
        '
        'dx_lci_printer
        '
        Me.dx_lci_printer.Control = Me.dx_lke_Printer
        Me.dx_lci_printer.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_printer.Name = "dx_lci_printer"
        Me.dx_lci_printer.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_printer.Size = New System.Drawing.Size(326, 24)
        Me.dx_lci_printer.Text = "Εκτυπωτής"
        Me.dx_lci_printer.TextSize = New System.Drawing.Size(90, 13)
        '
        'dx_lci_Remarks
        '
        Me.dx_lci_Remarks.Control = Me.dx_me_remarks
        Me.dx_lci_Remarks.Enabled = False
        Me.dx_lci_Remarks.Location = New System.Drawing.Point(0, 188)
        Me.dx_lci_Remarks.Name = "dx_lci_Remarks"
        Me.dx_lci_Remarks.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Remarks.OptionsTableLayoutItem.RowIndex = 8
        Me.dx_lci_Remarks.Size = New System.Drawing.Size(326, 100)
        Me.dx_lci_Remarks.Text = "Σχόλια"
        Me.dx_lci_Remarks.TextSize = New System.Drawing.Size(90, 13)
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageStream = CType(resources.GetObject("ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection.Images.SetKeyName(0, "cancel_32x32.png")
        '
        'dx_lci_Progress
        '
        Me.dx_lci_Progress.Control = Me.ProgressBarControl
        Me.dx_lci_Progress.Location = New System.Drawing.Point(0, 308)
        Me.dx_lci_Progress.Name = "dx_lci_Progress"
        Me.dx_lci_Progress.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Progress.OptionsTableLayoutItem.RowIndex = 10
        Me.dx_lci_Progress.Size = New System.Drawing.Size(326, 36)
        Me.dx_lci_Progress.Text = "Πρόοδος"
        Me.dx_lci_Progress.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Progress.TextVisible = False
        '
        'dx_lci_print
        '
        Me.dx_lci_print.Control = Me.dx_sb_print
        Me.dx_lci_print.Enabled = False
        Me.dx_lci_print.Location = New System.Drawing.Point(0, 344)
        Me.dx_lci_print.Name = "dx_lci_print"
        Me.dx_lci_print.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_print.OptionsTableLayoutItem.RowIndex = 11
        Me.dx_lci_print.Size = New System.Drawing.Size(326, 26)
        Me.dx_lci_print.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_print.TextVisible = False
        '
        'dx_lcg_Options
        '
        Me.dx_lcg_Options.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Progress, Me.dx_lci_print, Me.dx_lci_errors, Me.dx_lci_printer, Me.dx_lci_ReportSource, Me.dx_lci_Date, Me.dx_lci_ShippingMethod, Me.dx_lci_ShippingPurpose, Me.dx_lci_PaymentMethod, Me.dx_lci_Terminal, Me.dx_lci_Remarks})
        Me.dx_lcg_Options.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.dx_lcg_Options.Location = New System.Drawing.Point(830, 0)
        Me.dx_lcg_Options.Name = "dx_lcg_Options"
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition3.Width = 150.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition4.Width = 150.0R
        Me.dx_lcg_Options.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition3, ColumnDefinition4})
        RowDefinition2.Height = 24.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 24.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 24.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 24.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 24.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 24.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition8.Height = 24.0R
        RowDefinition8.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition9.Height = 20.0R
        RowDefinition9.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition10.Height = 100.0R
        RowDefinition10.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition11.Height = 20.0R
        RowDefinition11.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition12.Height = 36.0R
        RowDefinition12.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition13.Height = 26.0R
        RowDefinition13.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition14.Height = 20.0R
        RowDefinition14.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition15.Height = 20.0R
        RowDefinition15.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition16.Height = 100.0R
        RowDefinition16.SizeType = System.Windows.Forms.SizeType.Percent
        Me.dx_lcg_Options.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6, RowDefinition7, RowDefinition8, RowDefinition9, RowDefinition10, RowDefinition11, RowDefinition12, RowDefinition13, RowDefinition14, RowDefinition15, RowDefinition16})
        Me.dx_lcg_Options.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lcg_Options.Size = New System.Drawing.Size(350, 530)
        Me.dx_lcg_Options.Text = "Επιλογές"
        '
        'dx_lci_errors
        '
        Me.dx_lci_errors.Control = Me.dx_me_errors
        Me.dx_lci_errors.Enabled = False
        Me.dx_lci_errors.Location = New System.Drawing.Point(0, 410)
        Me.dx_lci_errors.Name = "dx_lci_errors"
        Me.dx_lci_errors.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_errors.OptionsTableLayoutItem.RowIndex = 14
        Me.dx_lci_errors.Size = New System.Drawing.Size(326, 78)
        Me.dx_lci_errors.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_errors.TextVisible = False
        '
        'dx_me_errors
        '
        Me.dx_me_errors.Location = New System.Drawing.Point(854, 452)
        Me.dx_me_errors.Name = "dx_me_errors"
        Me.dx_me_errors.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_me_errors.Properties.Appearance.Options.UseFont = True
        Me.dx_me_errors.Properties.ReadOnly = True
        Me.dx_me_errors.Size = New System.Drawing.Size(322, 74)
        Me.dx_me_errors.StyleController = Me.LayoutControl
        Me.dx_me_errors.TabIndex = 24
        '
        'dx_lci_ReportSource
        '
        Me.dx_lci_ReportSource.Control = Me.dx_cbe_Report
        Me.dx_lci_ReportSource.Location = New System.Drawing.Point(0, 24)
        Me.dx_lci_ReportSource.Name = "dx_lci_ReportSource"
        Me.dx_lci_ReportSource.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_ReportSource.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_ReportSource.Size = New System.Drawing.Size(326, 24)
        Me.dx_lci_ReportSource.Text = "Τύπος εκτύπωσης"
        Me.dx_lci_ReportSource.TextSize = New System.Drawing.Size(90, 13)
        '
        'dx_cbe_Report
        '
        Me.dx_cbe_Report.EditValue = "Σελίδα"
        Me.dx_cbe_Report.Location = New System.Drawing.Point(948, 66)
        Me.dx_cbe_Report.Name = "dx_cbe_Report"
        Me.dx_cbe_Report.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_cbe_Report.Properties.EditValueChangedDelay = 500
        Me.dx_cbe_Report.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_cbe_Report.Properties.Items.AddRange(New Object() {"Σελίδα", "Ρολό"})
        Me.dx_cbe_Report.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_cbe_Report.Size = New System.Drawing.Size(228, 20)
        Me.dx_cbe_Report.StyleController = Me.LayoutControl
        Me.dx_cbe_Report.TabIndex = 30
        '
        'dx_lci_ShippingMethod
        '
        Me.dx_lci_ShippingMethod.Control = Me.dx_gle_ShippingMethod
        Me.dx_lci_ShippingMethod.Location = New System.Drawing.Point(0, 72)
        Me.dx_lci_ShippingMethod.Name = "dx_lci_ShippingMethod"
        Me.dx_lci_ShippingMethod.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_ShippingMethod.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_lci_ShippingMethod.Size = New System.Drawing.Size(326, 24)
        Me.dx_lci_ShippingMethod.Text = "Τρόπος αποστολής"
        Me.dx_lci_ShippingMethod.TextSize = New System.Drawing.Size(90, 13)
        '
        'dx_gle_ShippingMethod
        '
        Me.dx_gle_ShippingMethod.Location = New System.Drawing.Point(948, 114)
        Me.dx_gle_ShippingMethod.Name = "dx_gle_ShippingMethod"
        Me.dx_gle_ShippingMethod.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_gle_ShippingMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_gle_ShippingMethod.Properties.DisplayMember = "DESCRIPTION"
        Me.dx_gle_ShippingMethod.Properties.EditValueChangedDelay = 100
        Me.dx_gle_ShippingMethod.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_gle_ShippingMethod.Properties.NullText = ""
        Me.dx_gle_ShippingMethod.Properties.PopupSizeable = False
        Me.dx_gle_ShippingMethod.Properties.PopupView = Me.dx_views_ShippingMethod
        Me.dx_gle_ShippingMethod.Properties.ValidateOnEnterKey = True
        Me.dx_gle_ShippingMethod.Properties.ValueMember = "OID"
        Me.dx_gle_ShippingMethod.Size = New System.Drawing.Size(228, 20)
        Me.dx_gle_ShippingMethod.StyleController = Me.LayoutControl
        Me.dx_gle_ShippingMethod.TabIndex = 26
        '
        'dx_views_ShippingMethod
        '
        Me.dx_views_ShippingMethod.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.dx_col_sm_OID, Me.dx_col_sm_DESCRIPTION})
        Me.dx_views_ShippingMethod.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.dx_views_ShippingMethod.Name = "dx_views_ShippingMethod"
        Me.dx_views_ShippingMethod.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.dx_views_ShippingMethod.OptionsView.ShowGroupPanel = False
        '
        'dx_col_sm_OID
        '
        Me.dx_col_sm_OID.Caption = "Κλειδί"
        Me.dx_col_sm_OID.FieldName = "OID"
        Me.dx_col_sm_OID.Name = "dx_col_sm_OID"
        '
        'dx_col_sm_DESCRIPTION
        '
        Me.dx_col_sm_DESCRIPTION.Caption = "Περιγραφή"
        Me.dx_col_sm_DESCRIPTION.FieldName = "DESCRIPTION"
        Me.dx_col_sm_DESCRIPTION.Name = "dx_col_sm_DESCRIPTION"
        Me.dx_col_sm_DESCRIPTION.Visible = True
        Me.dx_col_sm_DESCRIPTION.VisibleIndex = 0
        '
        'dx_lci_ShippingPurpose
        '
        Me.dx_lci_ShippingPurpose.Control = Me.dx_gle_ShippingPurpose
        Me.dx_lci_ShippingPurpose.Location = New System.Drawing.Point(0, 96)
        Me.dx_lci_ShippingPurpose.Name = "dx_lci_ShippingPurpose"
        Me.dx_lci_ShippingPurpose.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_ShippingPurpose.OptionsTableLayoutItem.RowIndex = 4
        Me.dx_lci_ShippingPurpose.Size = New System.Drawing.Size(326, 24)
        Me.dx_lci_ShippingPurpose.Text = "Σκοπός διακίνησης"
        Me.dx_lci_ShippingPurpose.TextSize = New System.Drawing.Size(90, 13)
        '
        'dx_gle_ShippingPurpose
        '
        Me.dx_gle_ShippingPurpose.Location = New System.Drawing.Point(948, 138)
        Me.dx_gle_ShippingPurpose.Name = "dx_gle_ShippingPurpose"
        Me.dx_gle_ShippingPurpose.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_gle_ShippingPurpose.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_gle_ShippingPurpose.Properties.DisplayMember = "DESCRIPTION"
        Me.dx_gle_ShippingPurpose.Properties.EditValueChangedDelay = 100
        Me.dx_gle_ShippingPurpose.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_gle_ShippingPurpose.Properties.NullText = ""
        Me.dx_gle_ShippingPurpose.Properties.PopupSizeable = False
        Me.dx_gle_ShippingPurpose.Properties.PopupView = Me.dx_View_ShippingPurpose
        Me.dx_gle_ShippingPurpose.Properties.ValidateOnEnterKey = True
        Me.dx_gle_ShippingPurpose.Properties.ValueMember = "OID"
        Me.dx_gle_ShippingPurpose.Size = New System.Drawing.Size(228, 20)
        Me.dx_gle_ShippingPurpose.StyleController = Me.LayoutControl
        Me.dx_gle_ShippingPurpose.TabIndex = 25
        '
        'dx_View_ShippingPurpose
        '
        Me.dx_View_ShippingPurpose.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.dx_col_sp_OID, Me.dx_col_sp_DESCRIPTION})
        Me.dx_View_ShippingPurpose.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.dx_View_ShippingPurpose.Name = "dx_View_ShippingPurpose"
        Me.dx_View_ShippingPurpose.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.dx_View_ShippingPurpose.OptionsView.ShowGroupPanel = False
        '
        'dx_col_sp_OID
        '
        Me.dx_col_sp_OID.Caption = "OID"
        Me.dx_col_sp_OID.FieldName = "OID"
        Me.dx_col_sp_OID.Name = "dx_col_sp_OID"
        '
        'dx_col_sp_DESCRIPTION
        '
        Me.dx_col_sp_DESCRIPTION.Caption = "Περιγραφή"
        Me.dx_col_sp_DESCRIPTION.FieldName = "DESCRIPTION"
        Me.dx_col_sp_DESCRIPTION.Name = "dx_col_sp_DESCRIPTION"
        Me.dx_col_sp_DESCRIPTION.Visible = True
        Me.dx_col_sp_DESCRIPTION.VisibleIndex = 0
        '
        'dx_lci_PaymentMethod
        '
        Me.dx_lci_PaymentMethod.Control = Me.dx_gle_PaymentMethod
        Me.dx_lci_PaymentMethod.Location = New System.Drawing.Point(0, 120)
        Me.dx_lci_PaymentMethod.Name = "dx_lci_PaymentMethod"
        Me.dx_lci_PaymentMethod.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_PaymentMethod.OptionsTableLayoutItem.RowIndex = 5
        Me.dx_lci_PaymentMethod.Size = New System.Drawing.Size(326, 24)
        Me.dx_lci_PaymentMethod.Text = "Τρόπος πληρωμής"
        Me.dx_lci_PaymentMethod.TextSize = New System.Drawing.Size(90, 13)
        '
        'dx_gle_PaymentMethod
        '
        Me.dx_gle_PaymentMethod.Location = New System.Drawing.Point(948, 162)
        Me.dx_gle_PaymentMethod.Name = "dx_gle_PaymentMethod"
        Me.dx_gle_PaymentMethod.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_gle_PaymentMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_gle_PaymentMethod.Properties.DisplayMember = "DESCRIPTION"
        Me.dx_gle_PaymentMethod.Properties.EditValueChangedDelay = 100
        Me.dx_gle_PaymentMethod.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_gle_PaymentMethod.Properties.NullText = ""
        Me.dx_gle_PaymentMethod.Properties.PopupSizeable = False
        Me.dx_gle_PaymentMethod.Properties.PopupView = Me.dx_view_PaymentMethod
        Me.dx_gle_PaymentMethod.Properties.ValidateOnEnterKey = True
        Me.dx_gle_PaymentMethod.Properties.ValueMember = "OID"
        Me.dx_gle_PaymentMethod.Size = New System.Drawing.Size(228, 20)
        Me.dx_gle_PaymentMethod.StyleController = Me.LayoutControl
        Me.dx_gle_PaymentMethod.TabIndex = 27
        '
        'dx_view_PaymentMethod
        '
        Me.dx_view_PaymentMethod.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.dx_col_pm_OID, Me.dx_col_pm_DESCRIPTION})
        Me.dx_view_PaymentMethod.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.dx_view_PaymentMethod.Name = "dx_view_PaymentMethod"
        Me.dx_view_PaymentMethod.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.dx_view_PaymentMethod.OptionsView.ShowGroupPanel = False
        '
        'dx_col_pm_OID
        '
        Me.dx_col_pm_OID.Caption = "OID"
        Me.dx_col_pm_OID.FieldName = "OID"
        Me.dx_col_pm_OID.Name = "dx_col_pm_OID"
        '
        'dx_col_pm_DESCRIPTION
        '
        Me.dx_col_pm_DESCRIPTION.Caption = "Περιγραφή"
        Me.dx_col_pm_DESCRIPTION.FieldName = "DESCRIPTION"
        Me.dx_col_pm_DESCRIPTION.Name = "dx_col_pm_DESCRIPTION"
        Me.dx_col_pm_DESCRIPTION.Visible = True
        Me.dx_col_pm_DESCRIPTION.VisibleIndex = 0
        '
        'dx_lci_Terminal
        '
        Me.dx_lci_Terminal.Control = Me.dx_gle_Terminal
        Me.dx_lci_Terminal.Location = New System.Drawing.Point(0, 144)
        Me.dx_lci_Terminal.Name = "dx_lci_Terminal"
        Me.dx_lci_Terminal.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Terminal.OptionsTableLayoutItem.RowIndex = 6
        Me.dx_lci_Terminal.Size = New System.Drawing.Size(326, 24)
        Me.dx_lci_Terminal.Text = "POS"
        Me.dx_lci_Terminal.TextSize = New System.Drawing.Size(90, 13)
        '
        'dx_gle_Terminal
        '
        Me.dx_gle_Terminal.Location = New System.Drawing.Point(948, 186)
        Me.dx_gle_Terminal.Name = "dx_gle_Terminal"
        Me.dx_gle_Terminal.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_gle_Terminal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_gle_Terminal.Properties.DisplayMember = "DESCRIPTION"
        Me.dx_gle_Terminal.Properties.EditValueChangedDelay = 100
        Me.dx_gle_Terminal.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_gle_Terminal.Properties.NullText = ""
        Me.dx_gle_Terminal.Properties.PopupSizeable = False
        Me.dx_gle_Terminal.Properties.PopupView = Me.dx_view_pos
        Me.dx_gle_Terminal.Properties.ValueMember = "OID"
        Me.dx_gle_Terminal.Size = New System.Drawing.Size(228, 20)
        Me.dx_gle_Terminal.StyleController = Me.LayoutControl
        Me.dx_gle_Terminal.TabIndex = 28
        '
        'dx_view_pos
        '
        Me.dx_view_pos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.dx_col_tr_OID, Me.dx_col_tr_DESCRIPTION})
        Me.dx_view_pos.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.dx_view_pos.Name = "dx_view_pos"
        Me.dx_view_pos.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.dx_view_pos.OptionsView.ShowGroupPanel = False
        '
        'dx_col_tr_OID
        '
        Me.dx_col_tr_OID.Caption = "OID"
        Me.dx_col_tr_OID.FieldName = "OID"
        Me.dx_col_tr_OID.Name = "dx_col_tr_OID"
        '
        'dx_col_tr_DESCRIPTION
        '
        Me.dx_col_tr_DESCRIPTION.Caption = "Περιγραφή"
        Me.dx_col_tr_DESCRIPTION.FieldName = "DESCRIPTION"
        Me.dx_col_tr_DESCRIPTION.Name = "dx_col_tr_DESCRIPTION"
        Me.dx_col_tr_DESCRIPTION.Visible = True
        Me.dx_col_tr_DESCRIPTION.VisibleIndex = 0
        '
        'DxErrorProvider
        '
        Me.DxErrorProvider.ContainerControl = Me
        '
        'uc_BulkPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_BulkPrint"
        Me.Size = New System.Drawing.Size(1200, 550)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_de_ShipmentStartTime.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_de_ShipmentStartTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_me_remarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lke_Printer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_views_main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ri_iicbe_Entity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ri_icbe_Entity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Date, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_printer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Remarks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Progress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_print, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_Options, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_errors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_me_errors.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_ReportSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_cbe_Report.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_ShippingMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_gle_ShippingMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_views_ShippingMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_ShippingPurpose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_gle_ShippingPurpose.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_View_ShippingPurpose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_PaymentMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_gle_PaymentMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_view_PaymentMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Terminal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_gle_Terminal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_view_pos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
