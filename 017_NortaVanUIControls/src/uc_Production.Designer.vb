<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Production
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    'Overrides dispose to clean up the component list.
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
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Production))
        Me.ri_Categories = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.ri_remarks = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.ri_Reli = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.ri_Krosi = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.ItemBar = New DevExpress.XtraBars.Navigation.TileBar()
        Me.ItemGroup = New DevExpress.XtraEditors.TileGroup()
        Me.TodayItem = New DevExpress.XtraBars.Navigation.TileBarItem()
        Me.GridView = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView()
        Me.dx_gb_Carpet = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colState = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.ri_Status = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.colSeazon = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCollaborator = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.ri_Collaborators = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colOID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCategorie = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colLength = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colWidth = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSquareMeters = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSquareMetersCalc = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colRemark = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colErgasia = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.ri_Ergasies = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFilaksi = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCustomer = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.dx_gb_relia = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colEidosReli = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMetraReli = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.dx_gb_krosia = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colEidosKrosi = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMetraKrosi = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.dx_gb_lekes = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colArithmosLeke = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSecLeke = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.dx_gb_Times = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colSecXaliou = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSecFast = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSecEpexergasias = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSecNaylon = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.dx_gb_timestamp = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colUser = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colME = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colDateC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colDateM = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ri_Categories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ri_remarks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ri_Reli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ri_Krosi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ri_Status, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ri_Collaborators, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ri_Ergasies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(1221, 502)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        Me.LayoutControlGroup.OptionsItemText.TextToControlDistance = 4
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition2.Width = 100.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition2})
        RowDefinition1.Height = 486.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.AutoSize
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(1221, 502)
        '
        'ri_Categories
        '
        Me.ri_Categories.AutoHeight = False
        Me.ri_Categories.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ri_Categories.Name = "ri_Categories"
        '
        'ri_remarks
        '
        Me.ri_remarks.AutoHeight = False
        Me.ri_remarks.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ri_remarks.Name = "ri_remarks"
        '
        'ri_Reli
        '
        Me.ri_Reli.AutoHeight = False
        Me.ri_Reli.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ri_Reli.Name = "ri_Reli"
        '
        'ri_Krosi
        '
        Me.ri_Krosi.AutoHeight = False
        Me.ri_Krosi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ri_Krosi.Name = "ri_Krosi"
        '
        'GridControl
        '
        Me.GridControl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(8, 11, 8, 11)
        Me.GridControl.Location = New System.Drawing.Point(11, 10)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Margin = New System.Windows.Forms.Padding(8, 11, 8, 11)
        Me.GridControl.Name = "GridControl"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ri_Categories, Me.ri_Krosi, Me.ri_Reli, Me.ri_remarks, Me.ri_Status, Me.ri_Ergasies, Me.ri_Collaborators})
        Me.GridControl.Size = New System.Drawing.Size(1199, 482)
        Me.GridControl.TabIndex = 4
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.dx_gb_Carpet, Me.dx_gb_relia, Me.dx_gb_krosia, Me.dx_gb_lekes, Me.dx_gb_Times, Me.dx_gb_timestamp})
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colState, Me.colSeazon, Me.colCollaborator, Me.colCode, Me.colOID, Me.colCategorie, Me.colLength, Me.colWidth, Me.colSquareMeters, Me.colSquareMetersCalc, Me.colUser, Me.colRemark, Me.colCustomer, Me.colSecXaliou, Me.colSecFast, Me.colSecLeke, Me.colArithmosLeke, Me.colSecEpexergasias, Me.colSecNaylon, Me.colMetraKrosi, Me.colEidosKrosi, Me.colMetraReli, Me.colEidosReli, Me.colDateC, Me.colDateM, Me.colME, Me.colErgasia, Me.colFilaksi})
        Me.GridView.DetailHeight = 284
        Me.GridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsCustomization.AllowBandMoving = False
        Me.GridView.OptionsCustomization.AllowGroup = False
        Me.GridView.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView.OptionsDetail.EnableMasterViewMode = False
        Me.GridView.OptionsFilter.AllowMRUFilterList = False
        Me.GridView.OptionsFilter.ColumnFilterPopupMaxRecordsCount = 20
        Me.GridView.OptionsFind.AllowFindPanel = False
        Me.GridView.OptionsFind.AllowMruItems = False
        Me.GridView.OptionsLayout.StoreAllOptions = True
        Me.GridView.OptionsLayout.StoreAppearance = True
        Me.GridView.OptionsLayout.StoreFormatRules = True
        Me.GridView.OptionsMenu.EnableColumnMenu = False
        Me.GridView.OptionsMenu.EnableFooterMenu = False
        Me.GridView.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView.OptionsMenu.ShowAddNewSummaryItem = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsMenu.ShowAutoFilterRowItem = False
        Me.GridView.OptionsMenu.ShowDateTimeGroupIntervalItems = False
        Me.GridView.OptionsMenu.ShowGroupSortSummaryItems = False
        Me.GridView.OptionsMenu.ShowSplitItem = False
        Me.GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsView.ShowFooter = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.RowHeight = 16
        '
        'dx_gb_Carpet
        '
        Me.dx_gb_Carpet.Caption = "Είδος"
        Me.dx_gb_Carpet.Columns.Add(Me.colState)
        Me.dx_gb_Carpet.Columns.Add(Me.colSeazon)
        Me.dx_gb_Carpet.Columns.Add(Me.colCollaborator)
        Me.dx_gb_Carpet.Columns.Add(Me.colCode)
        Me.dx_gb_Carpet.Columns.Add(Me.colOID)
        Me.dx_gb_Carpet.Columns.Add(Me.colCategorie)
        Me.dx_gb_Carpet.Columns.Add(Me.colLength)
        Me.dx_gb_Carpet.Columns.Add(Me.colWidth)
        Me.dx_gb_Carpet.Columns.Add(Me.colSquareMeters)
        Me.dx_gb_Carpet.Columns.Add(Me.colSquareMetersCalc)
        Me.dx_gb_Carpet.Columns.Add(Me.colRemark)
        Me.dx_gb_Carpet.Columns.Add(Me.colErgasia)
        Me.dx_gb_Carpet.Columns.Add(Me.colFilaksi)
        Me.dx_gb_Carpet.Columns.Add(Me.colCustomer)
        Me.dx_gb_Carpet.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.dx_gb_Carpet.MinWidth = 9
        Me.dx_gb_Carpet.Name = "dx_gb_Carpet"
        Me.dx_gb_Carpet.VisibleIndex = 0
        Me.dx_gb_Carpet.Width = 640
        '
        'colState
        '
        Me.colState.Caption = "Κατάσταση"
        Me.colState.ColumnEdit = Me.ri_Status
        Me.colState.FieldName = "State"
        Me.colState.ImageOptions.Image = CType(resources.GetObject("colState.ImageOptions.Image"), System.Drawing.Image)
        Me.colState.MinWidth = 17
        Me.colState.Name = "colState"
        Me.colState.OptionsColumn.FixedWidth = True
        Me.colState.OptionsColumn.ShowCaption = False
        Me.colState.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colState.Visible = True
        Me.colState.Width = 39
        '
        'ri_Status
        '
        Me.ri_Status.AutoHeight = False
        Me.ri_Status.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ri_Status.Name = "ri_Status"
        '
        'colSeazon
        '
        Me.colSeazon.Caption = "Σεζόν"
        Me.colSeazon.FieldName = "PlcCarpet.Seazon"
        Me.colSeazon.MinWidth = 17
        Me.colSeazon.Name = "colSeazon"
        Me.colSeazon.Visible = True
        Me.colSeazon.Width = 43
        '
        'colCollaborator
        '
        Me.colCollaborator.Caption = "Συνεργάτης"
        Me.colCollaborator.ColumnEdit = Me.ri_Collaborators
        Me.colCollaborator.FieldName = "PlcCarpet.Collaborator"
        Me.colCollaborator.MinWidth = 17
        Me.colCollaborator.Name = "colCollaborator"
        Me.colCollaborator.Visible = True
        Me.colCollaborator.Width = 38
        '
        'ri_Collaborators
        '
        Me.ri_Collaborators.AutoHeight = False
        Me.ri_Collaborators.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ri_Collaborators.Name = "ri_Collaborators"
        Me.ri_Collaborators.PopupView = Me.GridView2
        '
        'GridView2
        '
        Me.GridView2.DetailHeight = 284
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'colCode
        '
        Me.colCode.Caption = "Κωδικός"
        Me.colCode.FieldName = "PlcCarpet.Code"
        Me.colCode.MinWidth = 17
        Me.colCode.Name = "colCode"
        Me.colCode.Visible = True
        Me.colCode.Width = 49
        '
        'colOID
        '
        Me.colOID.Caption = "Κωδικός"
        Me.colOID.FieldName = "PlcCarpet.OID"
        Me.colOID.MinWidth = 17
        Me.colOID.Name = "colOID"
        Me.colOID.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "OID", "{0}")})
        Me.colOID.Width = 64
        '
        'colCategorie
        '
        Me.colCategorie.Caption = "Κατηγορία"
        Me.colCategorie.ColumnEdit = Me.ri_Categories
        Me.colCategorie.FieldName = "PlcCarpet.Categorie"
        Me.colCategorie.MinWidth = 17
        Me.colCategorie.Name = "colCategorie"
        Me.colCategorie.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colCategorie.Visible = True
        Me.colCategorie.Width = 63
        '
        'colLength
        '
        Me.colLength.Caption = "Μήκος"
        Me.colLength.DisplayFormat.FormatString = "n2"
        Me.colLength.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colLength.FieldName = "PlcCarpet.LengthCalc"
        Me.colLength.MinWidth = 17
        Me.colLength.Name = "colLength"
        Me.colLength.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "LengthCalc", "{0:n2}")})
        Me.colLength.Visible = True
        Me.colLength.Width = 45
        '
        'colWidth
        '
        Me.colWidth.Caption = "Πλάτος"
        Me.colWidth.DisplayFormat.FormatString = "n2"
        Me.colWidth.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colWidth.FieldName = "PlcCarpet.WidthCalc"
        Me.colWidth.MinWidth = 17
        Me.colWidth.Name = "colWidth"
        Me.colWidth.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "WidthCalc", "{0:n2}")})
        Me.colWidth.Visible = True
        Me.colWidth.Width = 46
        '
        'colSquareMeters
        '
        Me.colSquareMeters.Caption = "m2"
        Me.colSquareMeters.FieldName = "PlcCarpet.SquareMeters"
        Me.colSquareMeters.MinWidth = 17
        Me.colSquareMeters.Name = "colSquareMeters"
        Me.colSquareMeters.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SquareMeters", "{0:0.##}")})
        Me.colSquareMeters.Width = 64
        '
        'colSquareMetersCalc
        '
        Me.colSquareMetersCalc.Caption = "Μέτρα"
        Me.colSquareMetersCalc.DisplayFormat.FormatString = "n2"
        Me.colSquareMetersCalc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSquareMetersCalc.FieldName = "PlcCarpet.SquareMetersCalc"
        Me.colSquareMetersCalc.MinWidth = 17
        Me.colSquareMetersCalc.Name = "colSquareMetersCalc"
        Me.colSquareMetersCalc.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SquareMetersCalc", "{0:0.##}")})
        Me.colSquareMetersCalc.Visible = True
        Me.colSquareMetersCalc.Width = 50
        '
        'colRemark
        '
        Me.colRemark.Caption = "Παρατήρηση"
        Me.colRemark.ColumnEdit = Me.ri_remarks
        Me.colRemark.FieldName = "PlcCarpet.HumanRems"
        Me.colRemark.MinWidth = 17
        Me.colRemark.Name = "colRemark"
        Me.colRemark.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colRemark.Visible = True
        Me.colRemark.Width = 99
        '
        'colErgasia
        '
        Me.colErgasia.Caption = "Εργασία"
        Me.colErgasia.ColumnEdit = Me.ri_Ergasies
        Me.colErgasia.FieldName = "PlcCarpet.Ergasia"
        Me.colErgasia.MinWidth = 17
        Me.colErgasia.Name = "colErgasia"
        Me.colErgasia.Visible = True
        Me.colErgasia.Width = 74
        '
        'ri_Ergasies
        '
        Me.ri_Ergasies.AutoHeight = False
        Me.ri_Ergasies.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ri_Ergasies.Name = "ri_Ergasies"
        Me.ri_Ergasies.PopupView = Me.GridView1
        '
        'GridView1
        '
        Me.GridView1.DetailHeight = 284
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colFilaksi
        '
        Me.colFilaksi.Caption = "Φύλαξη"
        Me.colFilaksi.FieldName = "PlcCarpet.Filaksi"
        Me.colFilaksi.MinWidth = 17
        Me.colFilaksi.Name = "colFilaksi"
        Me.colFilaksi.OptionsColumn.FixedWidth = True
        Me.colFilaksi.Visible = True
        Me.colFilaksi.Width = 43
        '
        'colCustomer
        '
        Me.colCustomer.Caption = "Πελάτης"
        Me.colCustomer.FieldName = "PlcCarpet.Customer"
        Me.colCustomer.MinWidth = 17
        Me.colCustomer.Name = "colCustomer"
        Me.colCustomer.OptionsColumn.FixedWidth = True
        Me.colCustomer.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colCustomer.Visible = True
        Me.colCustomer.Width = 51
        '
        'dx_gb_relia
        '
        Me.dx_gb_relia.Caption = "Ρέλια"
        Me.dx_gb_relia.Columns.Add(Me.colEidosReli)
        Me.dx_gb_relia.Columns.Add(Me.colMetraReli)
        Me.dx_gb_relia.MinWidth = 9
        Me.dx_gb_relia.Name = "dx_gb_relia"
        Me.dx_gb_relia.VisibleIndex = 1
        Me.dx_gb_relia.Width = 110
        '
        'colEidosReli
        '
        Me.colEidosReli.Caption = "Είδος"
        Me.colEidosReli.ColumnEdit = Me.ri_Reli
        Me.colEidosReli.FieldName = "PlcCarpet.EidosReli"
        Me.colEidosReli.MinWidth = 17
        Me.colEidosReli.Name = "colEidosReli"
        Me.colEidosReli.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colEidosReli.Visible = True
        Me.colEidosReli.Width = 69
        '
        'colMetraReli
        '
        Me.colMetraReli.Caption = "Μέτρα"
        Me.colMetraReli.DisplayFormat.FormatString = "n2"
        Me.colMetraReli.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMetraReli.FieldName = "PlcCarpet.MetraReliCalc"
        Me.colMetraReli.MinWidth = 17
        Me.colMetraReli.Name = "colMetraReli"
        Me.colMetraReli.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MetraReliCalc", "{0:0.##}")})
        Me.colMetraReli.Visible = True
        Me.colMetraReli.Width = 41
        '
        'dx_gb_krosia
        '
        Me.dx_gb_krosia.Caption = "Κρόσια"
        Me.dx_gb_krosia.Columns.Add(Me.colEidosKrosi)
        Me.dx_gb_krosia.Columns.Add(Me.colMetraKrosi)
        Me.dx_gb_krosia.MinWidth = 9
        Me.dx_gb_krosia.Name = "dx_gb_krosia"
        Me.dx_gb_krosia.VisibleIndex = 2
        Me.dx_gb_krosia.Width = 111
        '
        'colEidosKrosi
        '
        Me.colEidosKrosi.Caption = "Είδος"
        Me.colEidosKrosi.ColumnEdit = Me.ri_Krosi
        Me.colEidosKrosi.FieldName = "PlcCarpet.EidosKrosi"
        Me.colEidosKrosi.MinWidth = 17
        Me.colEidosKrosi.Name = "colEidosKrosi"
        Me.colEidosKrosi.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colEidosKrosi.Visible = True
        Me.colEidosKrosi.Width = 64
        '
        'colMetraKrosi
        '
        Me.colMetraKrosi.Caption = "Μέτρα"
        Me.colMetraKrosi.DisplayFormat.FormatString = "n2"
        Me.colMetraKrosi.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMetraKrosi.FieldName = "PlcCarpet.MetraKrosiCalc"
        Me.colMetraKrosi.MinWidth = 17
        Me.colMetraKrosi.Name = "colMetraKrosi"
        Me.colMetraKrosi.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MetraKrosiCalc", "{0:0.##}")})
        Me.colMetraKrosi.Visible = True
        Me.colMetraKrosi.Width = 47
        '
        'dx_gb_lekes
        '
        Me.dx_gb_lekes.Caption = "Λεκέδες"
        Me.dx_gb_lekes.Columns.Add(Me.colArithmosLeke)
        Me.dx_gb_lekes.Columns.Add(Me.colSecLeke)
        Me.dx_gb_lekes.MinWidth = 9
        Me.dx_gb_lekes.Name = "dx_gb_lekes"
        Me.dx_gb_lekes.VisibleIndex = 3
        Me.dx_gb_lekes.Width = 128
        '
        'colArithmosLeke
        '
        Me.colArithmosLeke.Caption = "Αριθμός λεκέ"
        Me.colArithmosLeke.FieldName = "PlcCarpet.ArithmosLeke"
        Me.colArithmosLeke.MinWidth = 17
        Me.colArithmosLeke.Name = "colArithmosLeke"
        Me.colArithmosLeke.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colArithmosLeke.Visible = True
        Me.colArithmosLeke.Width = 64
        '
        'colSecLeke
        '
        Me.colSecLeke.Caption = "Χρόνος"
        Me.colSecLeke.FieldName = "PlcCarpet.SecLeke"
        Me.colSecLeke.MinWidth = 17
        Me.colSecLeke.Name = "colSecLeke"
        Me.colSecLeke.Visible = True
        Me.colSecLeke.Width = 64
        '
        'dx_gb_Times
        '
        Me.dx_gb_Times.Caption = "Χρόνοι"
        Me.dx_gb_Times.Columns.Add(Me.colSecXaliou)
        Me.dx_gb_Times.Columns.Add(Me.colSecFast)
        Me.dx_gb_Times.Columns.Add(Me.colSecEpexergasias)
        Me.dx_gb_Times.Columns.Add(Me.colSecNaylon)
        Me.dx_gb_Times.MinWidth = 9
        Me.dx_gb_Times.Name = "dx_gb_Times"
        Me.dx_gb_Times.VisibleIndex = 4
        Me.dx_gb_Times.Width = 256
        '
        'colSecXaliou
        '
        Me.colSecXaliou.Caption = "Χαλιού"
        Me.colSecXaliou.FieldName = "PlcCarpet.SecXaliou"
        Me.colSecXaliou.MinWidth = 17
        Me.colSecXaliou.Name = "colSecXaliou"
        Me.colSecXaliou.Visible = True
        Me.colSecXaliou.Width = 64
        '
        'colSecFast
        '
        Me.colSecFast.Caption = "Ταχύτητα"
        Me.colSecFast.FieldName = "PlcCarpet.SecFast"
        Me.colSecFast.MinWidth = 17
        Me.colSecFast.Name = "colSecFast"
        Me.colSecFast.Visible = True
        Me.colSecFast.Width = 64
        '
        'colSecEpexergasias
        '
        Me.colSecEpexergasias.Caption = "Επεξεργασίας"
        Me.colSecEpexergasias.FieldName = "PlcCarpet.SecEpexergasias"
        Me.colSecEpexergasias.MinWidth = 17
        Me.colSecEpexergasias.Name = "colSecEpexergasias"
        Me.colSecEpexergasias.Visible = True
        Me.colSecEpexergasias.Width = 64
        '
        'colSecNaylon
        '
        Me.colSecNaylon.Caption = "Νάυλον"
        Me.colSecNaylon.FieldName = "PlcCarpet.SecNaylon"
        Me.colSecNaylon.MinWidth = 17
        Me.colSecNaylon.Name = "colSecNaylon"
        Me.colSecNaylon.Visible = True
        Me.colSecNaylon.Width = 64
        '
        'dx_gb_timestamp
        '
        Me.dx_gb_timestamp.Caption = "Εγγραφή"
        Me.dx_gb_timestamp.Columns.Add(Me.colUser)
        Me.dx_gb_timestamp.Columns.Add(Me.colME)
        Me.dx_gb_timestamp.Columns.Add(Me.colDateC)
        Me.dx_gb_timestamp.Columns.Add(Me.colDateM)
        Me.dx_gb_timestamp.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Right
        Me.dx_gb_timestamp.MinWidth = 9
        Me.dx_gb_timestamp.Name = "dx_gb_timestamp"
        Me.dx_gb_timestamp.VisibleIndex = 5
        Me.dx_gb_timestamp.Width = 192
        '
        'colUser
        '
        Me.colUser.Caption = "Χειριστής"
        Me.colUser.FieldName = "PlcCarpet.User"
        Me.colUser.MinWidth = 17
        Me.colUser.Name = "colUser"
        Me.colUser.Visible = True
        Me.colUser.Width = 64
        '
        'colME
        '
        Me.colME.Caption = "Λειτουργία"
        Me.colME.MinWidth = 17
        Me.colME.Name = "colME"
        Me.colME.Width = 64
        '
        'colDateC
        '
        Me.colDateC.Caption = "Καταχωρήθηκε"
        Me.colDateC.DisplayFormat.FormatString = "dd/MM/yy HH:mm"
        Me.colDateC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDateC.FieldName = "PlcCarpet.Created"
        Me.colDateC.MinWidth = 17
        Me.colDateC.Name = "colDateC"
        Me.colDateC.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colDateC.Visible = True
        Me.colDateC.Width = 64
        '
        'colDateM
        '
        Me.colDateM.Caption = "Τροποποιήθηκε"
        Me.colDateM.DisplayFormat.FormatString = "dd/MM/yy HH:mm"
        Me.colDateM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDateM.FieldName = "PlcCarpet.Modified"
        Me.colDateM.MinWidth = 17
        Me.colDateM.Name = "colDateM"
        Me.colDateM.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colDateM.Visible = True
        Me.colDateM.Width = 64
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1203, 486)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'ItemBar
        '
        Me.ItemBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.ItemBar.Groups.Add(Me.ItemGroup)
        Me.ItemBar.Name = "ItemBar"
        Me.ItemBar.Size = New System.Drawing.Size(1221, 90)
        '
        'ItemGroup
        '
        Me.ItemGroup.Items.Add(Me.TodayItem)
        Me.ItemGroup.Name = "ItemGroup"
        '
        'TodayItem
        '
        Me.TodayItem.Name = "TodayItem"
        Me.TodayItem.Text = "Σήμερα"
        '
        'uc_Production
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "uc_Production"
        Me.Size = New System.Drawing.Size(1221, 502)
        Me.Controls.Add(Me.ItemBar)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ri_Categories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ri_remarks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ri_Reli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ri_Krosi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ri_Status, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ri_Collaborators, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ri_Ergasies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents ItemBar As DevExpress.XtraBars.Navigation.TileBar
    Friend WithEvents ItemGroup As DevExpress.XtraEditors.TileGroup
    Public WithEvents TodayItem As DevExpress.XtraBars.Navigation.TileBarItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents colOID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCategorie As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ri_Categories As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colLength As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colWidth As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSquareMeters As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSquareMetersCalc As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colRemark As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ri_remarks As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents colCustomer As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colEidosReli As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ri_Reli As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents colMetraReli As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colEidosKrosi As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ri_Krosi As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents colMetraKrosi As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colArithmosLeke As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSecLeke As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSecXaliou As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSecFast As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSecEpexergasias As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSecNaylon As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colUser As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colME As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colDateC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colDateM As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colState As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ri_Status As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colErgasia As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colFilaksi As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ri_Ergasies As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dx_gb_Carpet As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colSeazon As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCollaborator As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents dx_gb_relia As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents dx_gb_krosia As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents dx_gb_lekes As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents dx_gb_Times As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents dx_gb_timestamp As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents ri_Collaborators As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView

End Class
