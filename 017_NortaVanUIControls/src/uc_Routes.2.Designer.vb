Partial Class uc_Routes
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression4 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression5 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim GridFormatRule6 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression6 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim GridFormatRule7 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression7 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim GridFormatRule8 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression8 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Routes))
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.colCustomer = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colArrival = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.dx_ri_Arrival = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colPieces = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.dx_views_details = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.dx_band_app = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.col_Message = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSort = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colDoDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colStatus = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colHourGroup = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colStart = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colFinish = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colAltHourGroup = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAltStart = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAltFinish = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.col_Geocoded = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAddress = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colRerion = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.col_RegionSort = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.col_Distance = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.col_transition = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colDuration = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.col_Branch = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.col_Warehouse = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.col_Adv = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.col_Collaborator = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colDescription = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.dx_GridControl = New DevExpress.XtraGrid.GridControl()
        Me.dx_views_main = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colBaID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBaName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colColor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_ri_ce_Color = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.colGeoPoint = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAppDay = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colApps = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCarpets = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStartTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ri_time_start = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.colDeliveryTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colExtraTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTimeFrame = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRouteDuration = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRouteDistance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDrawPath = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDrawPins = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTruck = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_ri_icbe_OnTime = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.dx_ri_icbe_Message = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.dx_ic_Message = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.dx_ri_Arrival, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_views_details, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_views_main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ri_ce_Color, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ri_time_start, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ri_icbe_OnTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ri_icbe_Message, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ic_Message, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colCustomer
        '
        Me.colCustomer.Caption = "Πελάτης"
        Me.colCustomer.FieldName = "Customer.FullName"
        Me.colCustomer.Name = "colCustomer"
        Me.colCustomer.OptionsColumn.AllowEdit = False
        Me.colCustomer.Visible = True
        Me.colCustomer.Width = 161
        '
        'colArrival
        '
        Me.colArrival.Caption = "Αφιξη"
        Me.colArrival.ColumnEdit = Me.dx_ri_Arrival
        Me.colArrival.DisplayFormat.FormatString = "HH:mm"
        Me.colArrival.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colArrival.FieldName = "Arrival"
        Me.colArrival.Name = "colArrival"
        Me.colArrival.Visible = True
        Me.colArrival.Width = 49
        '
        'dx_ri_Arrival
        '
        Me.dx_ri_Arrival.AutoHeight = False
        Me.dx_ri_Arrival.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_ri_Arrival.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.dx_ri_Arrival.MaskSettings.Set("mask", "HH:mm")
        Me.dx_ri_Arrival.Name = "dx_ri_Arrival"
        '
        'colPieces
        '
        Me.colPieces.Caption = "Τεμάχια"
        Me.colPieces.FieldName = "Pieces"
        Me.colPieces.Name = "colPieces"
        Me.colPieces.OptionsColumn.AllowEdit = False
        Me.colPieces.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Pieces", "{0:0}")})
        Me.colPieces.Visible = True
        Me.colPieces.Width = 48
        '
        'dx_views_details
        '
        Me.dx_views_details.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.dx_band_app, Me.gridBand4, Me.gridBand5, Me.gridBand3, Me.gridBand2, Me.gridBand6, Me.gridBand1})
        Me.dx_views_details.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colDoDate, Me.colStart, Me.colFinish, Me.colHourGroup, Me.colAltHourGroup, Me.colAltStart, Me.colAltFinish, Me.colCustomer, Me.colAddress, Me.colRerion, Me.colDescription, Me.colSort, Me.col_RegionSort, Me.colArrival, Me.colStatus, Me.col_Distance, Me.col_Geocoded, Me.col_Message, Me.col_transition, Me.colDuration, Me.colPieces, Me.col_Collaborator, Me.col_Branch, Me.col_Adv, Me.col_Warehouse})
        Me.dx_views_details.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        GridFormatRule4.Column = Me.colCustomer
        GridFormatRule4.ColumnApplyTo = Me.colCustomer
        GridFormatRule4.Name = "NonGeo"
        FormatConditionRuleExpression4.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleExpression4.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleExpression4.Appearance.Options.UseBackColor = True
        FormatConditionRuleExpression4.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression4.Expression = "[Geocoded] = False"
        FormatConditionRuleExpression4.PredefinedName = "Red Fill"
        GridFormatRule4.Rule = FormatConditionRuleExpression4
        GridFormatRule5.Column = Me.colArrival
        GridFormatRule5.ColumnApplyTo = Me.colArrival
        GridFormatRule5.Name = "Arrival_Before"
        FormatConditionRuleExpression5.Appearance.BackColor = System.Drawing.Color.Blue
        FormatConditionRuleExpression5.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleExpression5.Appearance.Options.UseBackColor = True
        FormatConditionRuleExpression5.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression5.Expression = "GetTimeOfDay([Arrival]) < GetTimeOfDay([Start])"
        GridFormatRule5.Rule = FormatConditionRuleExpression5
        GridFormatRule5.StopIfTrue = True
        GridFormatRule6.Column = Me.colArrival
        GridFormatRule6.ColumnApplyTo = Me.colArrival
        GridFormatRule6.Name = "Arrival_OnLimit"
        FormatConditionRuleExpression6.Appearance.BackColor = System.Drawing.Color.Orange
        FormatConditionRuleExpression6.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleExpression6.Appearance.Options.UseBackColor = True
        FormatConditionRuleExpression6.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression6.Expression = "DateDiffMinute(GetTimeOfDay([Arrival]), GetTimeOfDay([Start])) <= 10"
        GridFormatRule6.Rule = FormatConditionRuleExpression6
        GridFormatRule6.StopIfTrue = True
        GridFormatRule7.Column = Me.colArrival
        GridFormatRule7.ColumnApplyTo = Me.colArrival
        GridFormatRule7.Name = "Arrival_After"
        FormatConditionRuleExpression7.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleExpression7.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleExpression7.Appearance.Options.UseBackColor = True
        FormatConditionRuleExpression7.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression7.Expression = "GetTimeOfDay([Arrival]) > GetTimeOfDay([Finish])"
        GridFormatRule7.Rule = FormatConditionRuleExpression7
        GridFormatRule8.Column = Me.colPieces
        GridFormatRule8.ColumnApplyTo = Me.colPieces
        GridFormatRule8.Name = "AppPieces"
        FormatConditionRuleExpression8.Expression = "[Pieces] > 0"
        FormatConditionRuleExpression8.PredefinedName = "Red Fill"
        GridFormatRule8.Rule = FormatConditionRuleExpression8
        Me.dx_views_details.FormatRules.Add(GridFormatRule4)
        Me.dx_views_details.FormatRules.Add(GridFormatRule5)
        Me.dx_views_details.FormatRules.Add(GridFormatRule6)
        Me.dx_views_details.FormatRules.Add(GridFormatRule7)
        Me.dx_views_details.FormatRules.Add(GridFormatRule8)
        Me.dx_views_details.GridControl = Me.dx_GridControl
        Me.dx_views_details.Name = "dx_views_details"
        Me.dx_views_details.OptionsCustomization.AllowColumnMoving = False
        Me.dx_views_details.OptionsCustomization.AllowFilter = False
        Me.dx_views_details.OptionsCustomization.AllowGroup = False
        Me.dx_views_details.OptionsCustomization.AllowSort = False
        Me.dx_views_details.OptionsDetail.EnableMasterViewMode = False
        Me.dx_views_details.OptionsSelection.CheckBoxSelectorColumnWidth = 20
        Me.dx_views_details.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.dx_views_details.OptionsSelection.MultiSelect = True
        Me.dx_views_details.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_views_details.OptionsView.ColumnAutoWidth = False
        Me.dx_views_details.OptionsView.ShowGroupPanel = False
        Me.dx_views_details.RowHeight = 25
        Me.dx_views_details.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colSort, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'dx_band_app
        '
        Me.dx_band_app.Caption = "Ραντεβού"
        Me.dx_band_app.Columns.Add(Me.col_Message)
        Me.dx_band_app.Columns.Add(Me.colSort)
        Me.dx_band_app.Columns.Add(Me.colDoDate)
        Me.dx_band_app.Columns.Add(Me.colStatus)
        Me.dx_band_app.Columns.Add(Me.colPieces)
        Me.dx_band_app.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.dx_band_app.Name = "dx_band_app"
        Me.dx_band_app.VisibleIndex = 0
        Me.dx_band_app.Width = 156
        '
        'col_Message
        '
        Me.col_Message.Caption = "Ενημέρωση"
        Me.col_Message.FieldName = "col_Message"
        Me.col_Message.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.col_Message.ImageOptions.SvgImage = CType(resources.GetObject("col_Message.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.col_Message.ImageOptions.SvgImageSize = New System.Drawing.Size(18, 18)
        Me.col_Message.Name = "col_Message"
        Me.col_Message.OptionsColumn.AllowEdit = False
        Me.col_Message.OptionsColumn.FixedWidth = True
        Me.col_Message.OptionsColumn.ShowCaption = False
        Me.col_Message.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.col_Message.Visible = True
        Me.col_Message.Width = 33
        '
        'colSort
        '
        Me.colSort.Caption = "Σειρά"
        Me.colSort.FieldName = "Sort"
        Me.colSort.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.colSort.ImageOptions.SvgImage = CType(resources.GetObject("colSort.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.colSort.ImageOptions.SvgImageSize = New System.Drawing.Size(18, 18)
        Me.colSort.Name = "colSort"
        Me.colSort.OptionsColumn.FixedWidth = True
        Me.colSort.OptionsColumn.ShowCaption = False
        Me.colSort.Visible = True
        Me.colSort.Width = 50
        '
        'colDoDate
        '
        Me.colDoDate.Caption = "Ημερομηνία"
        Me.colDoDate.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.colDoDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDoDate.FieldName = "DoDate"
        Me.colDoDate.Name = "colDoDate"
        Me.colDoDate.OptionsColumn.AllowEdit = False
        '
        'colStatus
        '
        Me.colStatus.Caption = "Κατάσταση"
        Me.colStatus.FieldName = "Status"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.OptionsColumn.AllowEdit = False
        Me.colStatus.Visible = True
        Me.colStatus.Width = 25
        '
        'gridBand4
        '
        Me.gridBand4.Caption = "Ωράριο 1"
        Me.gridBand4.Columns.Add(Me.colHourGroup)
        Me.gridBand4.Columns.Add(Me.colStart)
        Me.gridBand4.Columns.Add(Me.colFinish)
        Me.gridBand4.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.gridBand4.Name = "gridBand4"
        Me.gridBand4.VisibleIndex = 1
        '
        'colHourGroup
        '
        Me.colHourGroup.Caption = "Ωράριο"
        Me.colHourGroup.FieldName = "HourGroup.DESCRIPTION"
        Me.colHourGroup.Name = "colHourGroup"
        Me.colHourGroup.OptionsColumn.AllowEdit = False
        Me.colHourGroup.OptionsColumn.FixedWidth = True
        Me.colHourGroup.Width = 70
        '
        'colStart
        '
        Me.colStart.Caption = "Από"
        Me.colStart.DisplayFormat.FormatString = "HH:mm"
        Me.colStart.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colStart.FieldName = "Start"
        Me.colStart.Name = "colStart"
        Me.colStart.OptionsColumn.AllowEdit = False
        Me.colStart.OptionsColumn.AllowMove = False
        Me.colStart.OptionsColumn.AllowShowHide = False
        Me.colStart.OptionsColumn.AllowSize = False
        Me.colStart.OptionsColumn.FixedWidth = True
        Me.colStart.Visible = True
        Me.colStart.Width = 35
        '
        'colFinish
        '
        Me.colFinish.Caption = "Εως"
        Me.colFinish.DisplayFormat.FormatString = "HH:mm"
        Me.colFinish.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colFinish.FieldName = "Finish"
        Me.colFinish.Name = "colFinish"
        Me.colFinish.OptionsColumn.AllowEdit = False
        Me.colFinish.OptionsColumn.AllowMove = False
        Me.colFinish.OptionsColumn.AllowShowHide = False
        Me.colFinish.OptionsColumn.AllowSize = False
        Me.colFinish.OptionsColumn.FixedWidth = True
        Me.colFinish.Visible = True
        Me.colFinish.Width = 35
        '
        'gridBand5
        '
        Me.gridBand5.Caption = "Ωράριο 2"
        Me.gridBand5.Columns.Add(Me.colAltHourGroup)
        Me.gridBand5.Columns.Add(Me.colAltStart)
        Me.gridBand5.Columns.Add(Me.colAltFinish)
        Me.gridBand5.Name = "gridBand5"
        Me.gridBand5.VisibleIndex = 2
        '
        'colAltHourGroup
        '
        Me.colAltHourGroup.Caption = "Ωράριο"
        Me.colAltHourGroup.CustomizationCaption = "Εναλλακτικό ωράριο"
        Me.colAltHourGroup.FieldName = "AltHourGroup.DESCRIPTION"
        Me.colAltHourGroup.Name = "colAltHourGroup"
        '
        'colAltStart
        '
        Me.colAltStart.Caption = "Από"
        Me.colAltStart.CustomizationCaption = "Εναλλακτικά από"
        Me.colAltStart.DisplayFormat.FormatString = "HH:mm"
        Me.colAltStart.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colAltStart.FieldName = "AltStart"
        Me.colAltStart.Name = "colAltStart"
        Me.colAltStart.OptionsColumn.AllowEdit = False
        Me.colAltStart.OptionsColumn.AllowMove = False
        Me.colAltStart.OptionsColumn.AllowShowHide = False
        Me.colAltStart.OptionsColumn.AllowSize = False
        Me.colAltStart.OptionsColumn.FixedWidth = True
        Me.colAltStart.Visible = True
        Me.colAltStart.Width = 35
        '
        'colAltFinish
        '
        Me.colAltFinish.Caption = "Εως"
        Me.colAltFinish.CustomizationCaption = "Εναλλακτικά έως"
        Me.colAltFinish.DisplayFormat.FormatString = "HH:mm"
        Me.colAltFinish.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colAltFinish.FieldName = "AltFinish"
        Me.colAltFinish.Name = "colAltFinish"
        Me.colAltFinish.OptionsColumn.AllowEdit = False
        Me.colAltFinish.OptionsColumn.AllowMove = False
        Me.colAltFinish.OptionsColumn.AllowShowHide = False
        Me.colAltFinish.OptionsColumn.AllowSize = False
        Me.colAltFinish.OptionsColumn.FixedWidth = True
        Me.colAltFinish.Visible = True
        Me.colAltFinish.Width = 35
        '
        'gridBand3
        '
        Me.gridBand3.Caption = "Πελάτης"
        Me.gridBand3.Columns.Add(Me.col_Geocoded)
        Me.gridBand3.Columns.Add(Me.colCustomer)
        Me.gridBand3.Columns.Add(Me.colAddress)
        Me.gridBand3.Columns.Add(Me.colRerion)
        Me.gridBand3.Columns.Add(Me.col_RegionSort)
        Me.gridBand3.Name = "gridBand3"
        Me.gridBand3.VisibleIndex = 3
        Me.gridBand3.Width = 483
        '
        'col_Geocoded
        '
        Me.col_Geocoded.Caption = "Εντοπισμένος"
        Me.col_Geocoded.FieldName = "Customer.Geocoded"
        Me.col_Geocoded.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.col_Geocoded.ImageOptions.SvgImage = CType(resources.GetObject("col_Geocoded.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.col_Geocoded.ImageOptions.SvgImageSize = New System.Drawing.Size(18, 18)
        Me.col_Geocoded.Name = "col_Geocoded"
        Me.col_Geocoded.OptionsColumn.AllowEdit = False
        Me.col_Geocoded.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.col_Geocoded.OptionsColumn.AllowMove = False
        Me.col_Geocoded.OptionsColumn.AllowShowHide = False
        Me.col_Geocoded.OptionsColumn.AllowSize = False
        Me.col_Geocoded.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.col_Geocoded.OptionsColumn.FixedWidth = True
        Me.col_Geocoded.OptionsColumn.ShowCaption = False
        Me.col_Geocoded.OptionsColumn.ShowInCustomizationForm = False
        Me.col_Geocoded.OptionsColumn.ShowInExpressionEditor = False
        Me.col_Geocoded.OptionsFilter.AllowFilter = False
        Me.col_Geocoded.Visible = True
        Me.col_Geocoded.Width = 26
        '
        'colAddress
        '
        Me.colAddress.Caption = "Διεύθυνση"
        Me.colAddress.FieldName = "ActualAddress"
        Me.colAddress.Name = "colAddress"
        Me.colAddress.OptionsColumn.AllowEdit = False
        Me.colAddress.Visible = True
        Me.colAddress.Width = 166
        '
        'colRerion
        '
        Me.colRerion.Caption = "Περιοχή"
        Me.colRerion.FieldName = "ActualRegion"
        Me.colRerion.Name = "colRerion"
        Me.colRerion.OptionsColumn.AllowEdit = False
        Me.colRerion.Visible = True
        Me.colRerion.Width = 95
        '
        'col_RegionSort
        '
        Me.col_RegionSort.Caption = "Σειρά"
        Me.col_RegionSort.CustomizationCaption = "Σειρά περιοχής"
        Me.col_RegionSort.FieldName = "Customer.Region.SORT"
        Me.col_RegionSort.Name = "col_RegionSort"
        Me.col_RegionSort.OptionsColumn.AllowEdit = False
        Me.col_RegionSort.Visible = True
        Me.col_RegionSort.Width = 35
        '
        'gridBand2
        '
        Me.gridBand2.Caption = "Δρομολόγηση"
        Me.gridBand2.Columns.Add(Me.col_Distance)
        Me.gridBand2.Columns.Add(Me.colArrival)
        Me.gridBand2.Columns.Add(Me.col_transition)
        Me.gridBand2.Columns.Add(Me.colDuration)
        Me.gridBand2.Name = "gridBand2"
        Me.gridBand2.VisibleIndex = 4
        Me.gridBand2.Width = 160
        '
        'col_Distance
        '
        Me.col_Distance.Caption = "Απόσταση"
        Me.col_Distance.DisplayFormat.FormatString = "n2"
        Me.col_Distance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.col_Distance.FieldName = "Distance"
        Me.col_Distance.Name = "col_Distance"
        Me.col_Distance.OptionsColumn.AllowEdit = False
        Me.col_Distance.OptionsColumn.FixedWidth = True
        Me.col_Distance.Visible = True
        Me.col_Distance.Width = 60
        '
        'col_transition
        '
        Me.col_transition.Caption = "Μετάβαση"
        Me.col_transition.DisplayFormat.FormatString = "HH:mm"
        Me.col_transition.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.col_transition.FieldName = "Transition"
        Me.col_transition.Name = "col_transition"
        Me.col_transition.OptionsColumn.AllowEdit = False
        Me.col_transition.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.col_transition.Width = 57
        '
        'colDuration
        '
        Me.colDuration.Caption = "Μετάβαση"
        Me.colDuration.DisplayFormat.FormatString = "HH:mm"
        Me.colDuration.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDuration.FieldName = "Duration"
        Me.colDuration.Name = "colDuration"
        Me.colDuration.OptionsColumn.AllowEdit = False
        Me.colDuration.ToolTip = "Χρόνος μετάβασης"
        Me.colDuration.Visible = True
        Me.colDuration.Width = 51
        '
        'gridBand6
        '
        Me.gridBand6.Caption = "Λοιπά"
        Me.gridBand6.Columns.Add(Me.col_Branch)
        Me.gridBand6.Columns.Add(Me.col_Warehouse)
        Me.gridBand6.Columns.Add(Me.col_Adv)
        Me.gridBand6.Columns.Add(Me.col_Collaborator)
        Me.gridBand6.Name = "gridBand6"
        Me.gridBand6.VisibleIndex = 5
        Me.gridBand6.Width = 200
        '
        'col_Branch
        '
        Me.col_Branch.Caption = "Υποκατάστημα"
        Me.col_Branch.FieldName = "Customer.Branch.DESCRIPTION"
        Me.col_Branch.MinWidth = 50
        Me.col_Branch.Name = "col_Branch"
        Me.col_Branch.OptionsColumn.AllowEdit = False
        Me.col_Branch.OptionsColumn.FixedWidth = True
        Me.col_Branch.Visible = True
        Me.col_Branch.Width = 25
        '
        'col_Warehouse
        '
        Me.col_Warehouse.Caption = "Αποθήκη"
        Me.col_Warehouse.FieldName = "Customer.Collaborator.Warehouse.DESCRIPTION"
        Me.col_Warehouse.MinWidth = 50
        Me.col_Warehouse.Name = "col_Warehouse"
        Me.col_Warehouse.OptionsColumn.AllowEdit = False
        Me.col_Warehouse.OptionsColumn.FixedWidth = True
        Me.col_Warehouse.Visible = True
        Me.col_Warehouse.Width = 50
        '
        'col_Adv
        '
        Me.col_Adv.Caption = "Διαφήμιση"
        Me.col_Adv.FieldName = "Customer.Advertisement.DESCRIPTION"
        Me.col_Adv.MinWidth = 50
        Me.col_Adv.Name = "col_Adv"
        Me.col_Adv.OptionsColumn.AllowEdit = False
        Me.col_Adv.OptionsColumn.FixedWidth = True
        Me.col_Adv.Visible = True
        Me.col_Adv.Width = 50
        '
        'col_Collaborator
        '
        Me.col_Collaborator.Caption = "Συνεργάτης"
        Me.col_Collaborator.FieldName = "Customer.Collaborator.DESCRIPTION"
        Me.col_Collaborator.MinWidth = 50
        Me.col_Collaborator.Name = "col_Collaborator"
        Me.col_Collaborator.OptionsColumn.AllowEdit = False
        Me.col_Collaborator.OptionsColumn.FixedWidth = True
        Me.col_Collaborator.Visible = True
        Me.col_Collaborator.Width = 25
        '
        'gridBand1
        '
        Me.gridBand1.Caption = "Παρατηρήσεις"
        Me.gridBand1.Columns.Add(Me.colDescription)
        Me.gridBand1.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Right
        Me.gridBand1.Name = "gridBand1"
        Me.gridBand1.VisibleIndex = 6
        Me.gridBand1.Width = 172
        '
        'colDescription
        '
        Me.colDescription.Caption = "Παρατηρήσεις"
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.OptionsColumn.AllowEdit = False
        Me.colDescription.Visible = True
        Me.colDescription.Width = 172
        '
        'dx_GridControl
        '
        Me.dx_GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.dx_views_details
        GridLevelNode1.RelationName = "Appointments"
        Me.dx_GridControl.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.dx_GridControl.Location = New System.Drawing.Point(0, 0)
        Me.dx_GridControl.MainView = Me.dx_views_main
        Me.dx_GridControl.Name = "dx_GridControl"
        Me.dx_GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.dx_ri_ce_Color, Me.dx_ri_icbe_OnTime, Me.dx_ri_icbe_Message, Me.dx_ri_Arrival, Me.ri_time_start})
        Me.dx_GridControl.Size = New System.Drawing.Size(1133, 574)
        Me.dx_GridControl.TabIndex = 2
        Me.dx_GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dx_views_main, Me.dx_views_details})
        '
        'dx_views_main
        '
        Me.dx_views_main.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colBaID, Me.colBaName, Me.colColor, Me.colGeoPoint, Me.colAppDay, Me.colApps, Me.colCarpets, Me.colStartTime, Me.colDeliveryTime, Me.colExtraTime, Me.colTimeFrame, Me.colRouteDuration, Me.colRouteDistance, Me.colDrawPath, Me.colDrawPins, Me.colTruck})
        Me.dx_views_main.CustomizationFormBounds = New System.Drawing.Rectangle(910, 334, 210, 172)
        Me.dx_views_main.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.dx_views_main.GridControl = Me.dx_GridControl
        Me.dx_views_main.Name = "dx_views_main"
        Me.dx_views_main.OptionsCustomization.AllowColumnMoving = False
        Me.dx_views_main.OptionsCustomization.AllowFilter = False
        Me.dx_views_main.OptionsCustomization.AllowGroup = False
        Me.dx_views_main.OptionsCustomization.AllowQuickHideColumns = False
        Me.dx_views_main.OptionsCustomization.AllowSort = False
        Me.dx_views_main.OptionsDetail.EnableDetailToolTip = True
        Me.dx_views_main.OptionsDetail.SmartDetailHeight = True
        Me.dx_views_main.OptionsMenu.EnableGroupPanelMenu = False
        Me.dx_views_main.OptionsMenu.ShowAddNewSummaryItem = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_views_main.OptionsMenu.ShowAutoFilterRowItem = False
        Me.dx_views_main.OptionsMenu.ShowDateTimeGroupIntervalItems = False
        Me.dx_views_main.OptionsMenu.ShowGroupSortSummaryItems = False
        Me.dx_views_main.OptionsMenu.ShowSplitItem = False
        Me.dx_views_main.OptionsSelection.CheckBoxSelectorColumnWidth = 20
        Me.dx_views_main.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.dx_views_main.OptionsSelection.MultiSelect = True
        Me.dx_views_main.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_views_main.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_views_main.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_views_main.OptionsView.ShowFooter = True
        Me.dx_views_main.OptionsView.ShowGroupPanel = False
        Me.dx_views_main.RowHeight = 35
        '
        'colBaID
        '
        Me.colBaID.Caption = "Κλειδί"
        Me.colBaID.FieldName = "BaID"
        Me.colBaID.Name = "colBaID"
        Me.colBaID.OptionsColumn.AllowEdit = False
        Me.colBaID.OptionsColumn.ReadOnly = True
        '
        'colBaName
        '
        Me.colBaName.Caption = "Περιγραφή"
        Me.colBaName.FieldName = "DESCRIPTION"
        Me.colBaName.Name = "colBaName"
        Me.colBaName.OptionsColumn.AllowEdit = False
        Me.colBaName.OptionsColumn.ReadOnly = True
        Me.colBaName.Visible = True
        Me.colBaName.VisibleIndex = 2
        Me.colBaName.Width = 298
        '
        'colColor
        '
        Me.colColor.Caption = "Χρώμα"
        Me.colColor.ColumnEdit = Me.dx_ri_ce_Color
        Me.colColor.FieldName = "COLOR"
        Me.colColor.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.colColor.ImageOptions.SvgImage = CType(resources.GetObject("colColor.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.colColor.ImageOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        Me.colColor.MaxWidth = 40
        Me.colColor.MinWidth = 40
        Me.colColor.Name = "colColor"
        Me.colColor.OptionsColumn.AllowEdit = False
        Me.colColor.OptionsColumn.AllowMove = False
        Me.colColor.OptionsColumn.AllowShowHide = False
        Me.colColor.OptionsColumn.AllowSize = False
        Me.colColor.OptionsColumn.FixedWidth = True
        Me.colColor.OptionsColumn.ReadOnly = True
        Me.colColor.OptionsColumn.ShowCaption = False
        Me.colColor.Visible = True
        Me.colColor.VisibleIndex = 0
        Me.colColor.Width = 40
        '
        'dx_ri_ce_Color
        '
        Me.dx_ri_ce_Color.AutoHeight = False
        Me.dx_ri_ce_Color.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dx_ri_ce_Color.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_ri_ce_Color.Name = "dx_ri_ce_Color"
        Me.dx_ri_ce_Color.StoreColorAsInteger = True
        '
        'colGeoPoint
        '
        Me.colGeoPoint.Caption = "Στίγμα"
        Me.colGeoPoint.FieldName = "GeoPoint"
        Me.colGeoPoint.Name = "colGeoPoint"
        Me.colGeoPoint.OptionsColumn.AllowEdit = False
        Me.colGeoPoint.OptionsColumn.ReadOnly = True
        '
        'colAppDay
        '
        Me.colAppDay.Caption = "Ημερομηνία"
        Me.colAppDay.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.colAppDay.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colAppDay.FieldName = "AppDay"
        Me.colAppDay.Name = "colAppDay"
        Me.colAppDay.OptionsColumn.AllowEdit = False
        Me.colAppDay.OptionsColumn.ReadOnly = True
        '
        'colApps
        '
        Me.colApps.Caption = "Ραντεβού"
        Me.colApps.FieldName = "Apps"
        Me.colApps.ImageOptions.SvgImage = CType(resources.GetObject("colApps.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.colApps.ImageOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        Me.colApps.Name = "colApps"
        Me.colApps.OptionsColumn.AllowEdit = False
        Me.colApps.OptionsColumn.ReadOnly = True
        Me.colApps.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Apps", "{0:0}")})
        Me.colApps.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.colApps.Visible = True
        Me.colApps.VisibleIndex = 3
        Me.colApps.Width = 110
        '
        'colCarpets
        '
        Me.colCarpets.Caption = "Τεμάχια"
        Me.colCarpets.FieldName = "Carpets"
        Me.colCarpets.ImageOptions.SvgImage = CType(resources.GetObject("colCarpets.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.colCarpets.ImageOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        Me.colCarpets.Name = "colCarpets"
        Me.colCarpets.OptionsColumn.AllowEdit = False
        Me.colCarpets.OptionsColumn.ReadOnly = True
        Me.colCarpets.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Carpets", "{0:0}")})
        Me.colCarpets.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.colCarpets.Visible = True
        Me.colCarpets.VisibleIndex = 4
        Me.colCarpets.Width = 110
        '
        'colStartTime
        '
        Me.colStartTime.Caption = "Ωρα εκκίνησης"
        Me.colStartTime.ColumnEdit = Me.ri_time_start
        Me.colStartTime.DisplayFormat.FormatString = "HH:mm"
        Me.colStartTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colStartTime.FieldName = "StartTime"
        Me.colStartTime.ImageOptions.SvgImage = CType(resources.GetObject("colStartTime.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.colStartTime.ImageOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        Me.colStartTime.Name = "colStartTime"
        Me.colStartTime.Visible = True
        Me.colStartTime.VisibleIndex = 5
        Me.colStartTime.Width = 142
        '
        'ri_time_start
        '
        Me.ri_time_start.AutoHeight = False
        Me.ri_time_start.EditValueChangedDelay = 100
        Me.ri_time_start.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.TimeOnlyMaskManager))
        Me.ri_time_start.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.ri_time_start.MaskSettings.Set("mask", "HH:mm")
        Me.ri_time_start.Name = "ri_time_start"
        Me.ri_time_start.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.ri_time_start.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.ri_time_start.UseMaskAsDisplayFormat = True
        '
        'colDeliveryTime
        '
        Me.colDeliveryTime.Caption = "Χρόνος ραντεβού"
        Me.colDeliveryTime.DisplayFormat.FormatString = "HH:mm"
        Me.colDeliveryTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDeliveryTime.FieldName = "DeliveryTime"
        Me.colDeliveryTime.Name = "colDeliveryTime"
        Me.colDeliveryTime.OptionsColumn.AllowEdit = False
        Me.colDeliveryTime.OptionsColumn.ReadOnly = True
        Me.colDeliveryTime.Width = 81
        '
        'colExtraTime
        '
        Me.colExtraTime.Caption = "Επιπλέον χρόνος"
        Me.colExtraTime.DisplayFormat.FormatString = "HH:mm"
        Me.colExtraTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colExtraTime.FieldName = "ExtraTime"
        Me.colExtraTime.Name = "colExtraTime"
        Me.colExtraTime.OptionsColumn.AllowEdit = False
        Me.colExtraTime.OptionsColumn.ReadOnly = True
        Me.colExtraTime.Width = 81
        '
        'colTimeFrame
        '
        Me.colTimeFrame.Caption = "Χρονικό περιθώριο"
        Me.colTimeFrame.DisplayFormat.FormatString = "HH:mm"
        Me.colTimeFrame.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colTimeFrame.FieldName = "TimeFrame"
        Me.colTimeFrame.Name = "colTimeFrame"
        Me.colTimeFrame.OptionsColumn.AllowEdit = False
        Me.colTimeFrame.OptionsColumn.ReadOnly = True
        Me.colTimeFrame.Width = 89
        '
        'colRouteDuration
        '
        Me.colRouteDuration.Caption = "Διάρκεια"
        Me.colRouteDuration.DisplayFormat.FormatString = "HH:mm:ss"
        Me.colRouteDuration.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colRouteDuration.FieldName = "Duration"
        Me.colRouteDuration.Name = "colRouteDuration"
        Me.colRouteDuration.OptionsColumn.AllowEdit = False
        Me.colRouteDuration.OptionsColumn.ReadOnly = True
        Me.colRouteDuration.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.colRouteDuration.Visible = True
        Me.colRouteDuration.VisibleIndex = 6
        Me.colRouteDuration.Width = 132
        '
        'colRouteDistance
        '
        Me.colRouteDistance.Caption = "Απόσταση"
        Me.colRouteDistance.DisplayFormat.FormatString = "n2"
        Me.colRouteDistance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colRouteDistance.FieldName = "Distance"
        Me.colRouteDistance.ImageOptions.SvgImage = CType(resources.GetObject("colRouteDistance.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.colRouteDistance.ImageOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        Me.colRouteDistance.Name = "colRouteDistance"
        Me.colRouteDistance.OptionsColumn.AllowEdit = False
        Me.colRouteDistance.OptionsColumn.ReadOnly = True
        Me.colRouteDistance.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.colRouteDistance.Visible = True
        Me.colRouteDistance.VisibleIndex = 7
        Me.colRouteDistance.Width = 149
        '
        'colDrawPath
        '
        Me.colDrawPath.Caption = "Διαδρομή"
        Me.colDrawPath.FieldName = "DrawPath"
        Me.colDrawPath.ImageOptions.SvgImage = CType(resources.GetObject("colDrawPath.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.colDrawPath.ImageOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        Me.colDrawPath.MaxWidth = 32
        Me.colDrawPath.MinWidth = 32
        Me.colDrawPath.Name = "colDrawPath"
        Me.colDrawPath.OptionsColumn.AllowEdit = False
        Me.colDrawPath.OptionsColumn.FixedWidth = True
        Me.colDrawPath.OptionsColumn.ReadOnly = True
        Me.colDrawPath.OptionsColumn.ShowCaption = False
        Me.colDrawPath.Visible = True
        Me.colDrawPath.VisibleIndex = 8
        Me.colDrawPath.Width = 20
        '
        'colDrawPins
        '
        Me.colDrawPins.Caption = "Σημεία"
        Me.colDrawPins.FieldName = "DrawPins"
        Me.colDrawPins.ImageOptions.SvgImage = CType(resources.GetObject("colDrawPins.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.colDrawPins.ImageOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        Me.colDrawPins.MaxWidth = 32
        Me.colDrawPins.MinWidth = 32
        Me.colDrawPins.Name = "colDrawPins"
        Me.colDrawPins.OptionsColumn.AllowEdit = False
        Me.colDrawPins.OptionsColumn.ReadOnly = True
        Me.colDrawPins.OptionsColumn.ShowCaption = False
        Me.colDrawPins.Visible = True
        Me.colDrawPins.VisibleIndex = 9
        Me.colDrawPins.Width = 32
        '
        'colTruck
        '
        Me.colTruck.Caption = "Οχημα"
        Me.colTruck.FieldName = "Truck.Plate"
        Me.colTruck.Name = "colTruck"
        Me.colTruck.OptionsColumn.AllowEdit = False
        Me.colTruck.OptionsColumn.ReadOnly = True
        Me.colTruck.Visible = True
        Me.colTruck.VisibleIndex = 1
        Me.colTruck.Width = 86
        '
        'dx_ri_icbe_OnTime
        '
        Me.dx_ri_icbe_OnTime.AutoHeight = False
        Me.dx_ri_icbe_OnTime.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_ri_icbe_OnTime.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Νωρίτερα", CType(0, Short), 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Εντός ορίων", CType(1, Short), 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Οριακά", CType(2, Short), 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Εκπρόθεσμο", CType(3, Short), 3)})
        Me.dx_ri_icbe_OnTime.Name = "dx_ri_icbe_OnTime"
        '
        'dx_ri_icbe_Message
        '
        Me.dx_ri_icbe_Message.AutoHeight = False
        Me.dx_ri_icbe_Message.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_ri_icbe_Message.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Αγνωστο", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Ανέβηκε", CType(1, Short), 4), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Εκκρεμεί", CType(2, Short), 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Υποβλήθηκε", CType(3, Short), 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Ρυθμισμένο", CType(4, Short), 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Παραδόθηκε", CType(5, Short), 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Δεν παραδόθηκε", CType(6, Short), 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Σφάλμα", CType(7, Short), 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Εληξε", CType(8, Short), 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Απέτυχε", CType(9, Short), 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Απορρίφθηκε", CType(10, Short), 2)})
        Me.dx_ri_icbe_Message.Name = "dx_ri_icbe_Message"
        Me.dx_ri_icbe_Message.SmallImages = Me.dx_ic_Message
        '
        'dx_ic_Message
        '
        Me.dx_ic_Message.ImageStream = CType(resources.GetObject("dx_ic_Message.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.dx_ic_Message.Images.SetKeyName(0, "sms.png")
        Me.dx_ic_Message.Images.SetKeyName(1, "sms_Delivered.png")
        Me.dx_ic_Message.Images.SetKeyName(2, "sms_Error.png")
        Me.dx_ic_Message.Images.SetKeyName(3, "sms_Pending.png")
        Me.dx_ic_Message.Images.SetKeyName(4, "sms_Send.png")
        '
        'BarManager
        '
        Me.BarManager.DockControls.Add(Me.barDockControlTop)
        Me.BarManager.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager.DockControls.Add(Me.barDockControlRight)
        Me.BarManager.Form = Me
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager
        Me.barDockControlTop.Size = New System.Drawing.Size(1133, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 574)
        Me.barDockControlBottom.Manager = Me.BarManager
        Me.barDockControlBottom.Size = New System.Drawing.Size(1133, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 574)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1133, 0)
        Me.barDockControlRight.Manager = Me.BarManager
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 574)
        '
        'uc_Routes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.dx_GridControl)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "uc_Routes"
        Me.Size = New System.Drawing.Size(1133, 574)
        CType(Me.dx_ri_Arrival, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_views_details, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_views_main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ri_ce_Color, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ri_time_start, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ri_icbe_OnTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ri_icbe_Message, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ic_Message, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
