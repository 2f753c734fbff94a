<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_UltraMobile
  Inherits DevExpress.XtraEditors.XtraUserControl

  'UserControl overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Control Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Component Designer
  'It can be modified using the Component Designer.
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
 Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Me.dx_gc_UltraCarpet_Categorie = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.dx_bgc_Carpet_Categorie = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.GridControl = New DevExpress.XtraGrid.GridControl()
    Me.BandedGridView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
    Me.dx_GridBand_Carpet = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
    Me.col_Status = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.ri_Status = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
    Me.col_OID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Seazon = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Collaborator = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.ri_Collaborators = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
    Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.col_Code = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Created = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Updated = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.dx_GridBand_Check = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
    Me.col_Check_Category = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.ri_check = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
    Me.col_Check_Quality = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Check_Size = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Check_Dims = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Check_Shelf = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Check_ums = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Check_uos = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Check_ubs = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.dx_GridBand_Mess = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
    Me.col_Quality = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Size = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.colInputUnit = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Length = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Width = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Quantity = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Color = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Packed = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.colInputMethod = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.dx_GridBand_Services = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
    Me.col_MainService = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_OtherServices = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.dx_GridBand_Repairs = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
    Me.col_TopBorderService = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_BottomBorderService = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_RightBorderService = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_LeftBorderService = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Repaired = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.dx_GridBand_Inventory = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
    Me.col_Shelf = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Placed = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.dx_GridBand_CheckIn = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
    Me.col_CheckIn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_DocuIn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Shaked = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Washed = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Spreaded = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_CheckOut = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.dx_GridBand_Outsourcing = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
    Me.col_RepairOut = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_RepairIn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.dx_GridBand_PLC = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
    Me.col_Channel = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_UltraCustomer = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_UltraCategory = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Ergasia = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_filaksi = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_EidosReli = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_MetraReli = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_EidosKrosi = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_MetraKrosi = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_UltraRemark = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.col_Remark = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.dx_GridBand_Storage = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
    Me.dx_bgc_Carpet_Quality = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.dx_bgc_Carpet_Size = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.dx_bgc_Carpet_Length = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.dx_bgc_Carpet_Width = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.dx_bgc_Carpet_Meters = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.dx_bgc_Carpet_Shelf = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
    Me.ri_UltraCategory = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
    Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.ri_remarks = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
    Me.SvgImageCollection = New DevExpress.Utils.SvgImageCollection(Me.components)
    CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BandedGridView, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ri_Status, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ri_Collaborators, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ri_check, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ri_UltraCategory, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ri_remarks, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SvgImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'dx_gc_UltraCarpet_Categorie
    '
    Me.dx_gc_UltraCarpet_Categorie.Caption = "Κατηγορία"
    Me.dx_gc_UltraCarpet_Categorie.FieldName = "UltraCarpet.Categorie.DESCRIPTION"
    Me.dx_gc_UltraCarpet_Categorie.Name = "dx_gc_UltraCarpet_Categorie"
    Me.dx_gc_UltraCarpet_Categorie.Visible = True
    Me.dx_gc_UltraCarpet_Categorie.Width = 93
    '
    'dx_bgc_Carpet_Categorie
    '
    Me.dx_bgc_Carpet_Categorie.Caption = "Κατηγορία Αποθήκης"
    Me.dx_bgc_Carpet_Categorie.FieldName = "Carpet.Categorie.DESCRIPTION"
    Me.dx_bgc_Carpet_Categorie.Name = "dx_bgc_Carpet_Categorie"
    Me.dx_bgc_Carpet_Categorie.Visible = True
    Me.dx_bgc_Carpet_Categorie.Width = 80
    '
    'GridControl
    '
    Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GridControl.Location = New System.Drawing.Point(0, 0)
    Me.GridControl.MainView = Me.BandedGridView
    Me.GridControl.Name = "GridControl"
    Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ri_Status, Me.ri_Collaborators, Me.ri_UltraCategory, Me.ri_remarks, Me.ri_check})
    Me.GridControl.Size = New System.Drawing.Size(1807, 815)
    Me.GridControl.TabIndex = 0
    Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView})
    '
    'BandedGridView
    '
    Me.BandedGridView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.dx_GridBand_Carpet, Me.dx_GridBand_Check, Me.dx_GridBand_Mess, Me.dx_GridBand_Services, Me.dx_GridBand_Repairs, Me.dx_GridBand_Inventory, Me.dx_GridBand_CheckIn, Me.dx_GridBand_Outsourcing, Me.dx_GridBand_PLC, Me.dx_GridBand_Storage})
    Me.BandedGridView.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.col_OID, Me.colInputMethod, Me.colInputUnit, Me.dx_gc_UltraCarpet_Categorie, Me.col_Seazon, Me.col_Collaborator, Me.col_Code, Me.col_Packed, Me.col_Length, Me.col_Width, Me.col_Quantity, Me.col_Shelf, Me.col_Placed, Me.col_Color, Me.col_Size, Me.col_Status, Me.dx_bgc_Carpet_Categorie, Me.dx_bgc_Carpet_Length, Me.dx_bgc_Carpet_Width, Me.dx_bgc_Carpet_Shelf, Me.dx_bgc_Carpet_Quality, Me.col_MainService, Me.col_OtherServices, Me.col_TopBorderService, Me.col_BottomBorderService, Me.col_LeftBorderService, Me.col_RightBorderService, Me.col_CheckIn, Me.col_DocuIn, Me.col_CheckOut, Me.col_RepairOut, Me.col_RepairIn, Me.col_Updated, Me.col_Created, Me.col_Repaired, Me.col_Ergasia, Me.col_filaksi, Me.col_UltraCategory, Me.col_UltraCustomer, Me.col_UltraRemark, Me.col_EidosReli, Me.col_MetraReli, Me.col_EidosKrosi, Me.col_MetraKrosi, Me.col_Shaked, Me.col_Washed, Me.col_Spreaded, Me.col_Remark, Me.col_Check_Category, Me.col_Check_Dims, Me.col_Check_Shelf, Me.col_Check_ums, Me.col_Check_uos, Me.col_Check_ubs, Me.col_Quality, Me.col_Check_Quality, Me.col_Check_Size, Me.dx_bgc_Carpet_Size, Me.col_Channel, Me.dx_bgc_Carpet_Meters})
    Me.BandedGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
    Me.BandedGridView.GridControl = Me.GridControl
    Me.BandedGridView.Name = "BandedGridView"
    Me.BandedGridView.OptionsBehavior.Editable = False
    Me.BandedGridView.OptionsDetail.EnableMasterViewMode = False
    Me.BandedGridView.OptionsFilter.UseNewCustomFilterDialog = True
    Me.BandedGridView.OptionsFind.FindDelay = 500
    Me.BandedGridView.OptionsFind.SearchInPreview = True
    Me.BandedGridView.OptionsFind.ShowClearButton = False
    Me.BandedGridView.OptionsFind.ShowCloseButton = False
    Me.BandedGridView.OptionsLayout.Columns.StoreAllOptions = True
    Me.BandedGridView.OptionsLayout.StoreAllOptions = True
    Me.BandedGridView.OptionsSelection.EnableAppearanceFocusedCell = False
    Me.BandedGridView.OptionsSelection.MultiSelect = True
    Me.BandedGridView.OptionsView.ColumnAutoWidth = False
    Me.BandedGridView.OptionsView.FilterCriteriaDisplayStyle = DevExpress.XtraEditors.FilterCriteriaDisplayStyle.Visual
    Me.BandedGridView.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Office
    Me.BandedGridView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
    Me.BandedGridView.OptionsView.ShowFooter = True
    Me.BandedGridView.OptionsView.ShowGroupPanel = False
    Me.BandedGridView.OptionsView.WaitAnimationOptions = DevExpress.XtraEditors.WaitAnimationOptions.Indicator
    Me.BandedGridView.RowHeight = 20
    Me.BandedGridView.Tag = "idx_ScannedCarpets.xml"
    '
    'dx_GridBand_Carpet
    '
    Me.dx_GridBand_Carpet.Caption = "Βασικά"
    Me.dx_GridBand_Carpet.Columns.Add(Me.col_Status)
    Me.dx_GridBand_Carpet.Columns.Add(Me.col_OID)
    Me.dx_GridBand_Carpet.Columns.Add(Me.col_Seazon)
    Me.dx_GridBand_Carpet.Columns.Add(Me.col_Collaborator)
    Me.dx_GridBand_Carpet.Columns.Add(Me.col_Code)
    Me.dx_GridBand_Carpet.Columns.Add(Me.col_Created)
    Me.dx_GridBand_Carpet.Columns.Add(Me.col_Updated)
    Me.dx_GridBand_Carpet.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
    Me.dx_GridBand_Carpet.Name = "dx_GridBand_Carpet"
    Me.dx_GridBand_Carpet.VisibleIndex = 0
    Me.dx_GridBand_Carpet.Width = 410
    '
    'col_Status
    '
    Me.col_Status.Caption = "Κατάσταση"
    Me.col_Status.ColumnEdit = Me.ri_Status
    Me.col_Status.FieldName = "State"
    Me.col_Status.Name = "col_Status"
    Me.col_Status.OptionsColumn.FixedWidth = True
    Me.col_Status.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_Status.Visible = True
    Me.col_Status.Width = 32
    '
    'ri_Status
    '
    Me.ri_Status.AutoHeight = False
    Me.ri_Status.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.ri_Status.Name = "ri_Status"
    '
    'col_OID
    '
    Me.col_OID.Caption = "OID"
    Me.col_OID.FieldName = "UltraCarpet.OID"
    Me.col_OID.Name = "col_OID"
    '
    'col_Seazon
    '
    Me.col_Seazon.Caption = "Σεζόν"
    Me.col_Seazon.FieldName = "UltraCarpet.Seazon"
    Me.col_Seazon.Name = "col_Seazon"
    Me.col_Seazon.OptionsColumn.FixedWidth = True
    Me.col_Seazon.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_Seazon.Visible = True
    Me.col_Seazon.Width = 50
    '
    'col_Collaborator
    '
    Me.col_Collaborator.Caption = "Συνεργάτης"
    Me.col_Collaborator.ColumnEdit = Me.ri_Collaborators
    Me.col_Collaborator.FieldName = "UltraCarpet.Collaborator"
    Me.col_Collaborator.Name = "col_Collaborator"
    Me.col_Collaborator.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_Collaborator.Visible = True
    Me.col_Collaborator.Width = 87
    '
    'ri_Collaborators
    '
    Me.ri_Collaborators.AutoHeight = False
    Me.ri_Collaborators.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.ri_Collaborators.Name = "ri_Collaborators"
    Me.ri_Collaborators.PopupView = Me.RepositoryItemGridLookUpEdit1View
    '
    'RepositoryItemGridLookUpEdit1View
    '
    Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
    Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
    Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
    Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
    '
    'col_Code
    '
    Me.col_Code.Caption = "Κωδικός"
    Me.col_Code.FieldName = "UltraCarpet.Code"
    Me.col_Code.Name = "col_Code"
    Me.col_Code.OptionsColumn.FixedWidth = True
    Me.col_Code.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.List
    Me.col_Code.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "UltraCarpet.Code", "{0:n0}")})
    Me.col_Code.Visible = True
    Me.col_Code.Width = 80
    '
    'col_Created
    '
    Me.col_Created.Caption = "Καταχωρήθηκε"
    Me.col_Created.DisplayFormat.FormatString = "dd/MM/yy"
    Me.col_Created.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.col_Created.FieldName = "UltraCarpet.Created"
    Me.col_Created.Name = "col_Created"
    Me.col_Created.OptionsFilter.AllowFilterModeChanging = DevExpress.Utils.DefaultBoolean.[True]
    Me.col_Created.OptionsFilter.FilterBySortField = DevExpress.Utils.DefaultBoolean.[True]
    Me.col_Created.OptionsFilter.ImmediateUpdatePopupDateFilterOnCheck = DevExpress.Utils.DefaultBoolean.[True]
    Me.col_Created.Visible = True
    Me.col_Created.Width = 71
    '
    'col_Updated
    '
    Me.col_Updated.Caption = "Τροποποιήθηκε"
    Me.col_Updated.DisplayFormat.FormatString = "dd/MM/yy HH:mm"
    Me.col_Updated.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.col_Updated.FieldName = "UltraCarpet.Updated"
    Me.col_Updated.Name = "col_Updated"
    Me.col_Updated.Visible = True
    Me.col_Updated.Width = 90
    '
    'dx_GridBand_Check
    '
    Me.dx_GridBand_Check.Caption = "Ελεγχος"
    Me.dx_GridBand_Check.Columns.Add(Me.col_Check_Category)
    Me.dx_GridBand_Check.Columns.Add(Me.col_Check_Quality)
    Me.dx_GridBand_Check.Columns.Add(Me.col_Check_Size)
    Me.dx_GridBand_Check.Columns.Add(Me.col_Check_Dims)
    Me.dx_GridBand_Check.Columns.Add(Me.col_Check_Shelf)
    Me.dx_GridBand_Check.Columns.Add(Me.col_Check_ums)
    Me.dx_GridBand_Check.Columns.Add(Me.col_Check_uos)
    Me.dx_GridBand_Check.Columns.Add(Me.col_Check_ubs)
    Me.dx_GridBand_Check.Name = "dx_GridBand_Check"
    Me.dx_GridBand_Check.VisibleIndex = 1
    Me.dx_GridBand_Check.Width = 410
    '
    'col_Check_Category
    '
    Me.col_Check_Category.Caption = "Κατηγορία"
    Me.col_Check_Category.ColumnEdit = Me.ri_check
    Me.col_Check_Category.FieldName = "Check.Category"
    Me.col_Check_Category.Name = "col_Check_Category"
    Me.col_Check_Category.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_Check_Category.Visible = True
    Me.col_Check_Category.Width = 57
    '
    'ri_check
    '
    Me.ri_check.AutoHeight = False
    Me.ri_check.Name = "ri_check"
    Me.ri_check.ValueChecked = CType(1S, Short)
    Me.ri_check.ValueGrayed = CType(-1S, Short)
    Me.ri_check.ValueUnchecked = CType(0S, Short)
    '
    'col_Check_Quality
    '
    Me.col_Check_Quality.Caption = "Ποιότητα"
    Me.col_Check_Quality.ColumnEdit = Me.ri_check
    Me.col_Check_Quality.FieldName = "Check.Quality"
    Me.col_Check_Quality.Name = "col_Check_Quality"
    Me.col_Check_Quality.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_Check_Quality.Visible = True
    Me.col_Check_Quality.Width = 56
    '
    'col_Check_Size
    '
    Me.col_Check_Size.Caption = "Μέγεθος"
    Me.col_Check_Size.ColumnEdit = Me.ri_check
    Me.col_Check_Size.FieldName = "Check.Size"
    Me.col_Check_Size.Name = "col_Check_Size"
    Me.col_Check_Size.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_Check_Size.Visible = True
    Me.col_Check_Size.Width = 51
    '
    'col_Check_Dims
    '
    Me.col_Check_Dims.Caption = "Ποσότητα"
    Me.col_Check_Dims.ColumnEdit = Me.ri_check
    Me.col_Check_Dims.FieldName = "Check.Dims"
    Me.col_Check_Dims.Name = "col_Check_Dims"
    Me.col_Check_Dims.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_Check_Dims.Visible = True
    Me.col_Check_Dims.Width = 59
    '
    'col_Check_Shelf
    '
    Me.col_Check_Shelf.Caption = "Θέση"
    Me.col_Check_Shelf.ColumnEdit = Me.ri_check
    Me.col_Check_Shelf.FieldName = "Check.Shelf"
    Me.col_Check_Shelf.Name = "col_Check_Shelf"
    Me.col_Check_Shelf.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_Check_Shelf.Visible = True
    Me.col_Check_Shelf.Width = 38
    '
    'col_Check_ums
    '
    Me.col_Check_ums.Caption = "Βασική"
    Me.col_Check_ums.ColumnEdit = Me.ri_check
    Me.col_Check_ums.FieldName = "Check.Ums"
    Me.col_Check_ums.Name = "col_Check_ums"
    Me.col_Check_ums.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_Check_ums.Visible = True
    Me.col_Check_ums.Width = 44
    '
    'col_Check_uos
    '
    Me.col_Check_uos.Caption = "Σώμα"
    Me.col_Check_uos.ColumnEdit = Me.ri_check
    Me.col_Check_uos.FieldName = "Check.Uos"
    Me.col_Check_uos.Name = "col_Check_uos"
    Me.col_Check_uos.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_Check_uos.Visible = True
    Me.col_Check_uos.Width = 40
    '
    'col_Check_ubs
    '
    Me.col_Check_ubs.Caption = "Περίγραμα"
    Me.col_Check_ubs.ColumnEdit = Me.ri_check
    Me.col_Check_ubs.FieldName = "Check.Ubs"
    Me.col_Check_ubs.Name = "col_Check_ubs"
    Me.col_Check_ubs.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_Check_ubs.Visible = True
    Me.col_Check_ubs.Width = 65
    '
    'dx_GridBand_Mess
    '
    Me.dx_GridBand_Mess.Caption = "Μετρήσεις"
    Me.dx_GridBand_Mess.Columns.Add(Me.dx_gc_UltraCarpet_Categorie)
    Me.dx_GridBand_Mess.Columns.Add(Me.col_Quality)
    Me.dx_GridBand_Mess.Columns.Add(Me.col_Size)
    Me.dx_GridBand_Mess.Columns.Add(Me.colInputUnit)
    Me.dx_GridBand_Mess.Columns.Add(Me.col_Length)
    Me.dx_GridBand_Mess.Columns.Add(Me.col_Width)
    Me.dx_GridBand_Mess.Columns.Add(Me.col_Quantity)
    Me.dx_GridBand_Mess.Columns.Add(Me.col_Color)
    Me.dx_GridBand_Mess.Columns.Add(Me.col_Packed)
    Me.dx_GridBand_Mess.Columns.Add(Me.colInputMethod)
    Me.dx_GridBand_Mess.Name = "dx_GridBand_Mess"
    Me.dx_GridBand_Mess.VisibleIndex = 2
    Me.dx_GridBand_Mess.Width = 619
    '
    'col_Quality
    '
    Me.col_Quality.Caption = "Ποιότητα"
    Me.col_Quality.FieldName = "UltraCarpet.Quality.DESCRIPTION"
    Me.col_Quality.Name = "col_Quality"
    Me.col_Quality.Visible = True
    '
    'col_Size
    '
    Me.col_Size.Caption = "Μέγεθος"
    Me.col_Size.FieldName = "UltraCarpet.Size.DESCRIPTION"
    Me.col_Size.Name = "col_Size"
    Me.col_Size.Visible = True
    Me.col_Size.Width = 67
    '
    'colInputUnit
    '
    Me.colInputUnit.Caption = "Μονάδα μέτρησης"
    Me.colInputUnit.FieldName = "UltraCarpet.InputUnit"
    Me.colInputUnit.Name = "colInputUnit"
    Me.colInputUnit.Visible = True
    Me.colInputUnit.Width = 69
    '
    'col_Length
    '
    Me.col_Length.Caption = "Μήκος"
    Me.col_Length.DisplayFormat.FormatString = "n2"
    Me.col_Length.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.col_Length.FieldName = "UltraCarpet.ActualLength"
    Me.col_Length.Name = "col_Length"
    Me.col_Length.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_Length.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "UltraCarpet.ActualLength", "{0:n2}")})
    Me.col_Length.Visible = True
    Me.col_Length.Width = 56
    '
    'col_Width
    '
    Me.col_Width.Caption = "Πλάτος"
    Me.col_Width.DisplayFormat.FormatString = "n2"
    Me.col_Width.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.col_Width.FieldName = "UltraCarpet.ActualWidth"
    Me.col_Width.Name = "col_Width"
    Me.col_Width.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_Width.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "UltraCarpet.ActualWidth", "{0:n2}")})
    Me.col_Width.Visible = True
    Me.col_Width.Width = 56
    '
    'col_Quantity
    '
    Me.col_Quantity.Caption = "Μέτρα"
    Me.col_Quantity.DisplayFormat.FormatString = "n2"
    Me.col_Quantity.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.col_Quantity.FieldName = "UltraCarpet.ActualMeters"
    Me.col_Quantity.Name = "col_Quantity"
    Me.col_Quantity.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_Quantity.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UltraCarpet.ActualMeters", "{0:n2}")})
    Me.col_Quantity.Visible = True
    Me.col_Quantity.Width = 60
    '
    'col_Color
    '
    Me.col_Color.Caption = "Χρώμα"
    Me.col_Color.FieldName = "UltraCarpet.Color.DESCRIPTION"
    Me.col_Color.Name = "col_Color"
    Me.col_Color.Width = 63
    '
    'col_Packed
    '
    Me.col_Packed.Caption = "Συσκεάστηκε"
    Me.col_Packed.DisplayFormat.FormatString = "dd/MM/yy HH:mm"
    Me.col_Packed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.col_Packed.FieldName = "UltraCarpet.Packed"
    Me.col_Packed.Name = "col_Packed"
    Me.col_Packed.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
    Me.col_Packed.Visible = True
    Me.col_Packed.Width = 83
    '
    'colInputMethod
    '
    Me.colInputMethod.Caption = "Καταχωρήθηκε από .."
    Me.colInputMethod.FieldName = "UltraCarpet.InputMethod"
    Me.colInputMethod.MinWidth = 40
    Me.colInputMethod.Name = "colInputMethod"
    Me.colInputMethod.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
    Me.colInputMethod.OptionsColumn.AllowMove = False
    Me.colInputMethod.OptionsColumn.AllowShowHide = False
    Me.colInputMethod.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
    Me.colInputMethod.OptionsColumn.FixedWidth = True
    Me.colInputMethod.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.colInputMethod.Visible = True
    Me.colInputMethod.Width = 60
    '
    'dx_GridBand_Services
    '
    Me.dx_GridBand_Services.Caption = "Εργασίες"
    Me.dx_GridBand_Services.Columns.Add(Me.col_MainService)
    Me.dx_GridBand_Services.Columns.Add(Me.col_OtherServices)
    Me.dx_GridBand_Services.Name = "dx_GridBand_Services"
    Me.dx_GridBand_Services.VisibleIndex = 3
    Me.dx_GridBand_Services.Width = 104
    '
    'col_MainService
    '
    Me.col_MainService.Caption = "Κύρια"
    Me.col_MainService.FieldName = "UltraCarpet.MainService.Shortcut"
    Me.col_MainService.Name = "col_MainService"
    Me.col_MainService.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_MainService.Visible = True
    Me.col_MainService.Width = 53
    '
    'col_OtherServices
    '
    Me.col_OtherServices.Caption = "Εξτρα"
    Me.col_OtherServices.FieldName = "UltraCarpet.OtherServices.Shortcut"
    Me.col_OtherServices.Name = "col_OtherServices"
    Me.col_OtherServices.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_OtherServices.Visible = True
    Me.col_OtherServices.Width = 51
    '
    'dx_GridBand_Repairs
    '
    Me.dx_GridBand_Repairs.Caption = "Επισκευές"
    Me.dx_GridBand_Repairs.Columns.Add(Me.col_TopBorderService)
    Me.dx_GridBand_Repairs.Columns.Add(Me.col_BottomBorderService)
    Me.dx_GridBand_Repairs.Columns.Add(Me.col_RightBorderService)
    Me.dx_GridBand_Repairs.Columns.Add(Me.col_LeftBorderService)
    Me.dx_GridBand_Repairs.Columns.Add(Me.col_Repaired)
    Me.dx_GridBand_Repairs.Name = "dx_GridBand_Repairs"
    Me.dx_GridBand_Repairs.VisibleIndex = 4
    Me.dx_GridBand_Repairs.Width = 275
    '
    'col_TopBorderService
    '
    Me.col_TopBorderService.Caption = "Επάνω"
    Me.col_TopBorderService.FieldName = "UltraCarpet.TopBorderService.Shortcut"
    Me.col_TopBorderService.Name = "col_TopBorderService"
    Me.col_TopBorderService.OptionsColumn.FixedWidth = True
    Me.col_TopBorderService.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_TopBorderService.Visible = True
    Me.col_TopBorderService.Width = 50
    '
    'col_BottomBorderService
    '
    Me.col_BottomBorderService.Caption = "Κάτω"
    Me.col_BottomBorderService.FieldName = "UltraCarpet.BottomBorderService.Shortcut"
    Me.col_BottomBorderService.Name = "col_BottomBorderService"
    Me.col_BottomBorderService.OptionsColumn.FixedWidth = True
    Me.col_BottomBorderService.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_BottomBorderService.Visible = True
    Me.col_BottomBorderService.Width = 50
    '
    'col_RightBorderService
    '
    Me.col_RightBorderService.Caption = "Δεξιά"
    Me.col_RightBorderService.FieldName = "UltraCarpet.RightBorderService.Shortcut"
    Me.col_RightBorderService.Name = "col_RightBorderService"
    Me.col_RightBorderService.OptionsColumn.FixedWidth = True
    Me.col_RightBorderService.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_RightBorderService.Visible = True
    Me.col_RightBorderService.Width = 50
    '
    'col_LeftBorderService
    '
    Me.col_LeftBorderService.Caption = "Αριστερά"
    Me.col_LeftBorderService.FieldName = "UltraCarpet.LeftBorderService.Shortcut"
    Me.col_LeftBorderService.Name = "col_LeftBorderService"
    Me.col_LeftBorderService.OptionsColumn.FixedWidth = True
    Me.col_LeftBorderService.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_LeftBorderService.Visible = True
    Me.col_LeftBorderService.Width = 50
    '
    'col_Repaired
    '
    Me.col_Repaired.Caption = "Επισκευάστηκε"
    Me.col_Repaired.FieldName = "UltraCarpet.Repaired"
    Me.col_Repaired.Name = "col_Repaired"
    Me.col_Repaired.Visible = True
    '
    'dx_GridBand_Inventory
    '
    Me.dx_GridBand_Inventory.Caption = "Τοποθέτηση"
    Me.dx_GridBand_Inventory.Columns.Add(Me.col_Shelf)
    Me.dx_GridBand_Inventory.Columns.Add(Me.col_Placed)
    Me.dx_GridBand_Inventory.Name = "dx_GridBand_Inventory"
    Me.dx_GridBand_Inventory.VisibleIndex = 5
    Me.dx_GridBand_Inventory.Width = 143
    '
    'col_Shelf
    '
    Me.col_Shelf.Caption = "Θέση"
    Me.col_Shelf.FieldName = "UltraCarpet.Shelf.CODE"
    Me.col_Shelf.Name = "col_Shelf"
    Me.col_Shelf.OptionsColumn.FixedWidth = True
    Me.col_Shelf.Visible = True
    Me.col_Shelf.Width = 60
    '
    'col_Placed
    '
    Me.col_Placed.Caption = "Τοποθετήθηκε"
    Me.col_Placed.DisplayFormat.FormatString = "dd/MM/yy HH:mm"
    Me.col_Placed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.col_Placed.FieldName = "UltraCarpet.Placed"
    Me.col_Placed.Name = "col_Placed"
    Me.col_Placed.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_Placed.Visible = True
    Me.col_Placed.Width = 83
    '
    'dx_GridBand_CheckIn
    '
    Me.dx_GridBand_CheckIn.Caption = "Αποθήκη"
    Me.dx_GridBand_CheckIn.Columns.Add(Me.col_CheckIn)
    Me.dx_GridBand_CheckIn.Columns.Add(Me.col_DocuIn)
    Me.dx_GridBand_CheckIn.Columns.Add(Me.col_Shaked)
    Me.dx_GridBand_CheckIn.Columns.Add(Me.col_Washed)
    Me.dx_GridBand_CheckIn.Columns.Add(Me.col_Spreaded)
    Me.dx_GridBand_CheckIn.Columns.Add(Me.col_CheckOut)
    Me.dx_GridBand_CheckIn.Name = "dx_GridBand_CheckIn"
    Me.dx_GridBand_CheckIn.VisibleIndex = 6
    Me.dx_GridBand_CheckIn.Width = 450
    '
    'col_CheckIn
    '
    Me.col_CheckIn.Caption = "Είσοδος"
    Me.col_CheckIn.DisplayFormat.FormatString = "dd/MM/yy HH:mm"
    Me.col_CheckIn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.col_CheckIn.FieldName = "UltraCarpet.CheckIn"
    Me.col_CheckIn.Name = "col_CheckIn"
    Me.col_CheckIn.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_CheckIn.Visible = True
    '
    'col_DocuIn
    '
    Me.col_DocuIn.Caption = "Δελτίο"
    Me.col_DocuIn.FieldName = "UltraCarpet.DocuIn"
    Me.col_DocuIn.Name = "col_DocuIn"
    Me.col_DocuIn.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_DocuIn.Visible = True
    '
    'col_Shaked
    '
    Me.col_Shaked.Caption = "Τίναγμα"
    Me.col_Shaked.DisplayFormat.FormatString = "dd/MM/yy HH:mm"
    Me.col_Shaked.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.col_Shaked.FieldName = "UltraCarpet.Shaked"
    Me.col_Shaked.Name = "col_Shaked"
    Me.col_Shaked.Visible = True
    '
    'col_Washed
    '
    Me.col_Washed.Caption = "Πλύσιμο"
    Me.col_Washed.DisplayFormat.FormatString = "dd/MM/yy HH:mm"
    Me.col_Washed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.col_Washed.FieldName = "UltraCarpet.Washed"
    Me.col_Washed.Name = "col_Washed"
    Me.col_Washed.Visible = True
    '
    'col_Spreaded
    '
    Me.col_Spreaded.Caption = "Απλωμα"
    Me.col_Spreaded.DisplayFormat.FormatString = "dd/MM/yy HH:mm"
    Me.col_Spreaded.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.col_Spreaded.FieldName = "UltraCarpet.Spreaded"
    Me.col_Spreaded.Name = "col_Spreaded"
    Me.col_Spreaded.Visible = True
    '
    'col_CheckOut
    '
    Me.col_CheckOut.Caption = "Εξοδος"
    Me.col_CheckOut.DisplayFormat.FormatString = "dd/MM/yy HH:mm"
    Me.col_CheckOut.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.col_CheckOut.FieldName = "UltraCarpet.CheckOut"
    Me.col_CheckOut.Name = "col_CheckOut"
    Me.col_CheckOut.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_CheckOut.Visible = True
    '
    'dx_GridBand_Outsourcing
    '
    Me.dx_GridBand_Outsourcing.Caption = "Επισκευές - Συνεργάτες"
    Me.dx_GridBand_Outsourcing.Columns.Add(Me.col_RepairOut)
    Me.dx_GridBand_Outsourcing.Columns.Add(Me.col_RepairIn)
    Me.dx_GridBand_Outsourcing.Name = "dx_GridBand_Outsourcing"
    Me.dx_GridBand_Outsourcing.VisibleIndex = 7
    Me.dx_GridBand_Outsourcing.Width = 150
    '
    'col_RepairOut
    '
    Me.col_RepairOut.Caption = "Αποστολή"
    Me.col_RepairOut.DisplayFormat.FormatString = "dd/MM/yy HH:mm"
    Me.col_RepairOut.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.col_RepairOut.FieldName = "UltraCarpet.RepairOut"
    Me.col_RepairOut.Name = "col_RepairOut"
    Me.col_RepairOut.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_RepairOut.Visible = True
    '
    'col_RepairIn
    '
    Me.col_RepairIn.Caption = "Επιστροφή"
    Me.col_RepairIn.DisplayFormat.FormatString = "dd/MM/yy HH:mm"
    Me.col_RepairIn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.col_RepairIn.FieldName = "UltraCarpet.RepairIn"
    Me.col_RepairIn.Name = "col_RepairIn"
    Me.col_RepairIn.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_RepairIn.Visible = True
    '
    'dx_GridBand_PLC
    '
    Me.dx_GridBand_PLC.Caption = "Συσκευαστικό"
    Me.dx_GridBand_PLC.Columns.Add(Me.col_Channel)
    Me.dx_GridBand_PLC.Columns.Add(Me.col_UltraCustomer)
    Me.dx_GridBand_PLC.Columns.Add(Me.col_UltraCategory)
    Me.dx_GridBand_PLC.Columns.Add(Me.col_Ergasia)
    Me.dx_GridBand_PLC.Columns.Add(Me.col_filaksi)
    Me.dx_GridBand_PLC.Columns.Add(Me.col_EidosReli)
    Me.dx_GridBand_PLC.Columns.Add(Me.col_MetraReli)
    Me.dx_GridBand_PLC.Columns.Add(Me.col_EidosKrosi)
    Me.dx_GridBand_PLC.Columns.Add(Me.col_MetraKrosi)
    Me.dx_GridBand_PLC.Columns.Add(Me.col_UltraRemark)
    Me.dx_GridBand_PLC.Columns.Add(Me.col_Remark)
    Me.dx_GridBand_PLC.Name = "dx_GridBand_PLC"
    Me.dx_GridBand_PLC.VisibleIndex = 8
    Me.dx_GridBand_PLC.Width = 1004
    '
    'col_Channel
    '
    Me.col_Channel.Caption = "Συσκευαστικό"
    Me.col_Channel.FieldName = "UltraCarpet.Channel"
    Me.col_Channel.Name = "col_Channel"
    Me.col_Channel.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_Channel.Visible = True
    '
    'col_UltraCustomer
    '
    Me.col_UltraCustomer.Caption = "Πελάτης"
    Me.col_UltraCustomer.FieldName = "UltraCarpet.UltraCustomer"
    Me.col_UltraCustomer.Name = "col_UltraCustomer"
    Me.col_UltraCustomer.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_UltraCustomer.Visible = True
    Me.col_UltraCustomer.Width = 81
    '
    'col_UltraCategory
    '
    Me.col_UltraCategory.Caption = "Κατηγορία"
    Me.col_UltraCategory.FieldName = "UltraCarpet.UltraCategory"
    Me.col_UltraCategory.Name = "col_UltraCategory"
    Me.col_UltraCategory.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_UltraCategory.Visible = True
    Me.col_UltraCategory.Width = 81
    '
    'col_Ergasia
    '
    Me.col_Ergasia.Caption = "Εργασία"
    Me.col_Ergasia.FieldName = "UltraCarpet.Ergasia"
    Me.col_Ergasia.Name = "col_Ergasia"
    Me.col_Ergasia.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_Ergasia.Visible = True
    Me.col_Ergasia.Width = 81
    '
    'col_filaksi
    '
    Me.col_filaksi.Caption = "Φύλαξη"
    Me.col_filaksi.FieldName = "UltraCarpet.Filaksi"
    Me.col_filaksi.Name = "col_filaksi"
    Me.col_filaksi.Visible = True
    Me.col_filaksi.Width = 81
    '
    'col_EidosReli
    '
    Me.col_EidosReli.Caption = "Ρέλι"
    Me.col_EidosReli.FieldName = "UltraCarpet.EidosReli"
    Me.col_EidosReli.Name = "col_EidosReli"
    Me.col_EidosReli.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_EidosReli.Visible = True
    Me.col_EidosReli.Width = 81
    '
    'col_MetraReli
    '
    Me.col_MetraReli.Caption = "Μέτρα Ρέλι"
    Me.col_MetraReli.DisplayFormat.FormatString = "n2"
    Me.col_MetraReli.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.col_MetraReli.FieldName = "UltraCarpet.MetraReli"
    Me.col_MetraReli.Name = "col_MetraReli"
    Me.col_MetraReli.Visible = True
    Me.col_MetraReli.Width = 81
    '
    'col_EidosKrosi
    '
    Me.col_EidosKrosi.Caption = "Κρόσι"
    Me.col_EidosKrosi.FieldName = "UltraCarpet.EidosKrosi"
    Me.col_EidosKrosi.Name = "col_EidosKrosi"
    Me.col_EidosKrosi.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_EidosKrosi.Visible = True
    Me.col_EidosKrosi.Width = 81
    '
    'col_MetraKrosi
    '
    Me.col_MetraKrosi.Caption = "Μέτρα Κρόσι"
    Me.col_MetraKrosi.DisplayFormat.FormatString = "n2"
    Me.col_MetraKrosi.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.col_MetraKrosi.FieldName = "UltraCarpet.MetraKrosi"
    Me.col_MetraKrosi.Name = "col_MetraKrosi"
    Me.col_MetraKrosi.Visible = True
    Me.col_MetraKrosi.Width = 81
    '
    'col_UltraRemark
    '
    Me.col_UltraRemark.Caption = "Παρατήρηση"
    Me.col_UltraRemark.FieldName = "UltraCarpet.HumanRems"
    Me.col_UltraRemark.Name = "col_UltraRemark"
    Me.col_UltraRemark.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    Me.col_UltraRemark.Visible = True
    Me.col_UltraRemark.Width = 81
    '
    'col_Remark
    '
    Me.col_Remark.Caption = "Παρατήρηση 1"
    Me.col_Remark.FieldName = "UltraCarpet.Remark"
    Me.col_Remark.Name = "col_Remark"
    Me.col_Remark.Visible = True
    Me.col_Remark.Width = 200
    '
    'dx_GridBand_Storage
    '
    Me.dx_GridBand_Storage.Caption = "Αποθήκη"
    Me.dx_GridBand_Storage.Columns.Add(Me.dx_bgc_Carpet_Categorie)
    Me.dx_GridBand_Storage.Columns.Add(Me.dx_bgc_Carpet_Quality)
    Me.dx_GridBand_Storage.Columns.Add(Me.dx_bgc_Carpet_Size)
    Me.dx_GridBand_Storage.Columns.Add(Me.dx_bgc_Carpet_Length)
    Me.dx_GridBand_Storage.Columns.Add(Me.dx_bgc_Carpet_Width)
    Me.dx_GridBand_Storage.Columns.Add(Me.dx_bgc_Carpet_Meters)
    Me.dx_GridBand_Storage.Columns.Add(Me.dx_bgc_Carpet_Shelf)
    Me.dx_GridBand_Storage.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Right
    Me.dx_GridBand_Storage.Name = "dx_GridBand_Storage"
    Me.dx_GridBand_Storage.VisibleIndex = 9
    Me.dx_GridBand_Storage.Width = 465
    '
    'dx_bgc_Carpet_Quality
    '
    Me.dx_bgc_Carpet_Quality.Caption = "Ποιότητα"
    Me.dx_bgc_Carpet_Quality.FieldName = "Carpet.Quality.DESCRIPTION"
    Me.dx_bgc_Carpet_Quality.Name = "dx_bgc_Carpet_Quality"
    Me.dx_bgc_Carpet_Quality.Visible = True
    '
    'dx_bgc_Carpet_Size
    '
    Me.dx_bgc_Carpet_Size.Caption = "Μέγεθος"
    Me.dx_bgc_Carpet_Size.FieldName = "Carpet.Size.DESCRIPTION"
    Me.dx_bgc_Carpet_Size.Name = "dx_bgc_Carpet_Size"
    Me.dx_bgc_Carpet_Size.Visible = True
    '
    'dx_bgc_Carpet_Length
    '
    Me.dx_bgc_Carpet_Length.Caption = "Μήκος"
    Me.dx_bgc_Carpet_Length.DisplayFormat.FormatString = "n2"
    Me.dx_bgc_Carpet_Length.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.dx_bgc_Carpet_Length.FieldName = "Carpet.Length"
    Me.dx_bgc_Carpet_Length.Name = "dx_bgc_Carpet_Length"
    Me.dx_bgc_Carpet_Length.Visible = True
    Me.dx_bgc_Carpet_Length.Width = 56
    '
    'dx_bgc_Carpet_Width
    '
    Me.dx_bgc_Carpet_Width.Caption = "Πλάτος"
    Me.dx_bgc_Carpet_Width.DisplayFormat.FormatString = "n2"
    Me.dx_bgc_Carpet_Width.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.dx_bgc_Carpet_Width.FieldName = "Carpet.Width"
    Me.dx_bgc_Carpet_Width.Name = "dx_bgc_Carpet_Width"
    Me.dx_bgc_Carpet_Width.Visible = True
    Me.dx_bgc_Carpet_Width.Width = 60
    '
    'dx_bgc_Carpet_Meters
    '
    Me.dx_bgc_Carpet_Meters.Caption = "Μέτρα"
    Me.dx_bgc_Carpet_Meters.FieldName = "dx_bgc_Carpet_Meters"
    Me.dx_bgc_Carpet_Meters.Name = "dx_bgc_Carpet_Meters"
    Me.dx_bgc_Carpet_Meters.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "dx_bgc_Carpet_Meters", "{0:0.00}")})
    Me.dx_bgc_Carpet_Meters.UnboundDataType = GetType(Decimal)
    Me.dx_bgc_Carpet_Meters.UnboundExpression = "Round([Carpet.Length] * [Carpet.Width], 2)"
    Me.dx_bgc_Carpet_Meters.Visible = True
    Me.dx_bgc_Carpet_Meters.Width = 59
    '
    'dx_bgc_Carpet_Shelf
    '
    Me.dx_bgc_Carpet_Shelf.Caption = "Θέση"
    Me.dx_bgc_Carpet_Shelf.FieldName = "Carpet.Shelf.CODE"
    Me.dx_bgc_Carpet_Shelf.Name = "dx_bgc_Carpet_Shelf"
    Me.dx_bgc_Carpet_Shelf.OptionsColumn.FixedWidth = True
    Me.dx_bgc_Carpet_Shelf.Visible = True
    Me.dx_bgc_Carpet_Shelf.Width = 60
    '
    'ri_UltraCategory
    '
    Me.ri_UltraCategory.AutoHeight = False
    Me.ri_UltraCategory.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.ri_UltraCategory.Name = "ri_UltraCategory"
    Me.ri_UltraCategory.PopupView = Me.GridView1
    '
    'GridView1
    '
    Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
    Me.GridView1.Name = "GridView1"
    Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
    Me.GridView1.OptionsView.ShowGroupPanel = False
    '
    'ri_remarks
    '
    Me.ri_remarks.AutoHeight = False
    Me.ri_remarks.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.ri_remarks.Name = "ri_remarks"
    '
    'SvgImageCollection
    '
    Me.SvgImageCollection.ImageSize = New System.Drawing.Size(24, 24)
    Me.SvgImageCollection.Add("DifferentData", "image://svgimages/icon builder/actions_remove.svg")
    Me.SvgImageCollection.Add("DifferentPosition", "image://svgimages/business objects/bo_product.svg")
    Me.SvgImageCollection.Add("Identical", "image://svgimages/outlook inspired/markcomplete.svg")
    Me.SvgImageCollection.Add("Invoiced", "image://svgimages/icon builder/business_euro.svg")
    Me.SvgImageCollection.Add("KeepingProblem", "image://svgimages/icon builder/security_warningcircled2.svg")
    Me.SvgImageCollection.Add("Locked", "image://svgimages/outlook inspired/private.svg")
    Me.SvgImageCollection.Add("MissingCarpet", "image://svgimages/dashboards/new.svg")
    Me.SvgImageCollection.Add("MissingData", "image://svgimages/scheduling/delete.svg")
    Me.SvgImageCollection.Add("MissingShelf", "image://svgimages/business objects/bo_product.svg")
    Me.SvgImageCollection.Add("Scheduled", "image://svgimages/business objects/bo_scheduler.svg")
    Me.SvgImageCollection.Add("Unknown", "image://svgimages/icon builder/actions_question.svg")
    Me.SvgImageCollection.Add("UpdateBasics", "image://svgimages/diagramicons/size.svg")
    Me.SvgImageCollection.Add("UpdateServices", "image://svgimages/dashboards/editdatasource.svg")
    Me.SvgImageCollection.Add("UpdatedManualy", "image://svgimages/icon builder/electronics_keyboard.svg")
    Me.SvgImageCollection.Add("UpdatePosition", "image://svgimages/dashboards/editdatasource.svg")
    Me.SvgImageCollection.Add("PlcDataError", "image://svgimages/icon builder/security_bug.svg")
    '
    'uc_UltraMobile
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.GridControl)
    Me.Name = "uc_UltraMobile"
    Me.Size = New System.Drawing.Size(1807, 815)
    CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BandedGridView, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ri_Status, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ri_Collaborators, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ri_check, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ri_UltraCategory, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ri_remarks, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SvgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
  Friend WithEvents ri_Status As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
  Friend WithEvents BandedGridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
  Friend WithEvents col_Status As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Seazon As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Code As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents colInputMethod As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents dx_gc_UltraCarpet_Categorie As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents colInputUnit As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Length As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Width As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Quantity As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Color As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Size As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Shelf As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents dx_bgc_Carpet_Categorie As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents dx_bgc_Carpet_Length As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents dx_bgc_Carpet_Width As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Packed As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Placed As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents dx_bgc_Carpet_Shelf As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Collaborator As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_MainService As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_TopBorderService As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_OtherServices As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_BottomBorderService As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_RightBorderService As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_LeftBorderService As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents ri_Collaborators As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
  Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents col_CheckIn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_DocuIn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_CheckOut As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_RepairOut As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_RepairIn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Updated As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Created As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Repaired As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Ergasia As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_UltraCustomer As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_UltraCategory As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_filaksi As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_UltraRemark As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_EidosReli As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_MetraReli As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_EidosKrosi As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_MetraKrosi As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents SvgImageCollection As DevExpress.Utils.SvgImageCollection
  Friend WithEvents col_Shaked As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Washed As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Spreaded As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Remark As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents ri_UltraCategory As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
  Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents ri_remarks As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
  Friend WithEvents col_Check_Category As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Check_Dims As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents ri_check As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
  Friend WithEvents col_Check_Shelf As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Check_ums As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Check_uos As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Check_ubs As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Quality As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents dx_bgc_Carpet_Quality As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Check_Quality As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Check_Size As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents dx_bgc_Carpet_Size As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_OID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents col_Channel As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
  Friend WithEvents dx_GridBand_Carpet As DevExpress.XtraGrid.Views.BandedGrid.GridBand
  Friend WithEvents dx_GridBand_Check As DevExpress.XtraGrid.Views.BandedGrid.GridBand
  Friend WithEvents dx_GridBand_Mess As DevExpress.XtraGrid.Views.BandedGrid.GridBand
  Friend WithEvents dx_GridBand_Services As DevExpress.XtraGrid.Views.BandedGrid.GridBand
  Friend WithEvents dx_GridBand_Repairs As DevExpress.XtraGrid.Views.BandedGrid.GridBand
  Friend WithEvents dx_GridBand_Inventory As DevExpress.XtraGrid.Views.BandedGrid.GridBand
  Friend WithEvents dx_GridBand_CheckIn As DevExpress.XtraGrid.Views.BandedGrid.GridBand
  Friend WithEvents dx_GridBand_Outsourcing As DevExpress.XtraGrid.Views.BandedGrid.GridBand
  Friend WithEvents dx_GridBand_PLC As DevExpress.XtraGrid.Views.BandedGrid.GridBand
  Friend WithEvents dx_GridBand_Storage As DevExpress.XtraGrid.Views.BandedGrid.GridBand
  Friend WithEvents dx_bgc_Carpet_Meters As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn

End Class
