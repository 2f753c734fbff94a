<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_UltraMobileDocs
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_UltraMobileDocs))
        Me.col_PrintDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.col_OID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_DoDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Number = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Items = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Min = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Max = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Customer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_MainService = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Keeping = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Advance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Start = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Finish = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_DoDate_Localized = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_PrintDate_Localized = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Finish_Localized = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Repairs = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Errors = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Discount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_MonthOfDelivery = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Canceled = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_CarpetSums = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XpBS = New DevExpress.Xpo.XPBindingSource(Me.components)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpBS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'col_PrintDate
        '
        Me.col_PrintDate.Caption = "Εκτυπώθηκε"
        Me.col_PrintDate.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.col_PrintDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.col_PrintDate.FieldName = "PrintDate"
        Me.col_PrintDate.Name = "col_PrintDate"
        Me.col_PrintDate.OptionsColumn.AllowIncrementalSearch = False
        Me.col_PrintDate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.col_PrintDate.Width = 88
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.Location = New System.Drawing.Point(0, 0)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(1179, 419)
        Me.GridControl.TabIndex = 0
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.col_OID, Me.col_DoDate, Me.col_PrintDate, Me.col_Number, Me.col_Items, Me.col_Min, Me.col_Max, Me.col_Customer, Me.col_MainService, Me.col_Keeping, Me.col_Advance, Me.col_Start, Me.col_Finish, Me.col_DoDate_Localized, Me.col_PrintDate_Localized, Me.col_Finish_Localized, Me.col_Repairs, Me.col_Errors, Me.col_Discount, Me.col_MonthOfDelivery, Me.col_Canceled, Me.col_CarpetSums})
        Me.GridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Items", Me.col_Items, "{0:0}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Advance", Me.col_Advance, "{0:0.##}")})
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AlignGroupSummaryInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsCustomization.AllowColumnMoving = False
        Me.GridView.OptionsCustomization.AllowGroup = False
        Me.GridView.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView.OptionsDetail.EnableMasterViewMode = False
        Me.GridView.OptionsFind.AlwaysVisible = True
        Me.GridView.OptionsMenu.EnableColumnMenu = False
        Me.GridView.OptionsMenu.EnableFooterMenu = False
        Me.GridView.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView.OptionsMenu.ShowAddNewSummaryItem = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsMenu.ShowAutoFilterRowItem = False
        Me.GridView.OptionsMenu.ShowDateTimeGroupIntervalItems = False
        Me.GridView.OptionsMenu.ShowGroupSortSummaryItems = False
        Me.GridView.OptionsMenu.ShowSplitItem = False
        Me.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView.OptionsView.ShowFooter = True
        Me.GridView.OptionsView.ShowGroupedColumns = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.RowHeight = 35
        '
        'col_OID
        '
        Me.col_OID.Caption = "Κλειδί"
        Me.col_OID.FieldName = "OID"
        Me.col_OID.Name = "col_OID"
        Me.col_OID.OptionsColumn.AllowIncrementalSearch = False
        Me.col_OID.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        '
        'col_DoDate
        '
        Me.col_DoDate.Caption = "Ημερομηνία"
        Me.col_DoDate.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.col_DoDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.col_DoDate.FieldName = "DoDate"
        Me.col_DoDate.Name = "col_DoDate"
        Me.col_DoDate.OptionsColumn.AllowIncrementalSearch = False
        Me.col_DoDate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.col_DoDate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "DoDate", "{0}")})
        Me.col_DoDate.Width = 87
        '
        'col_Number
        '
        Me.col_Number.AppearanceCell.Options.UseTextOptions = True
        Me.col_Number.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.col_Number.Caption = "Αριθμός"
        Me.col_Number.FieldName = "Number"
        Me.col_Number.Name = "col_Number"
        Me.col_Number.OptionsColumn.AllowIncrementalSearch = False
        Me.col_Number.Visible = True
        Me.col_Number.VisibleIndex = 5
        Me.col_Number.Width = 85
        '
        'col_Items
        '
        Me.col_Items.AppearanceCell.Options.UseTextOptions = True
        Me.col_Items.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.col_Items.Caption = "Τεμάχια"
        Me.col_Items.FieldName = "Items"
        Me.col_Items.Name = "col_Items"
        Me.col_Items.OptionsColumn.AllowIncrementalSearch = False
        Me.col_Items.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Items", "{0:0}")})
        Me.col_Items.Visible = True
        Me.col_Items.VisibleIndex = 6
        Me.col_Items.Width = 43
        '
        'col_Min
        '
        Me.col_Min.AppearanceCell.Options.UseTextOptions = True
        Me.col_Min.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.col_Min.Caption = "Ελάχιστο"
        Me.col_Min.FieldName = "MinC"
        Me.col_Min.Name = "col_Min"
        Me.col_Min.OptionsColumn.AllowIncrementalSearch = False
        Me.col_Min.Visible = True
        Me.col_Min.VisibleIndex = 7
        Me.col_Min.Width = 59
        '
        'col_Max
        '
        Me.col_Max.AppearanceCell.Options.UseTextOptions = True
        Me.col_Max.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.col_Max.Caption = "Μέγιστο"
        Me.col_Max.FieldName = "MaxC"
        Me.col_Max.Name = "col_Max"
        Me.col_Max.OptionsColumn.AllowIncrementalSearch = False
        Me.col_Max.Visible = True
        Me.col_Max.VisibleIndex = 8
        Me.col_Max.Width = 62
        '
        'col_Customer
        '
        Me.col_Customer.Caption = "Πελάτης"
        Me.col_Customer.FieldName = "Customer.LastName"
        Me.col_Customer.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.col_Customer.Name = "col_Customer"
        Me.col_Customer.OptionsColumn.AllowIncrementalSearch = False
        Me.col_Customer.Visible = True
        Me.col_Customer.VisibleIndex = 2
        Me.col_Customer.Width = 231
        '
        'col_MainService
        '
        Me.col_MainService.Caption = "Βασική εργασία"
        Me.col_MainService.FieldName = "RealMainService"
        Me.col_MainService.Name = "col_MainService"
        Me.col_MainService.OptionsColumn.AllowIncrementalSearch = False
        Me.col_MainService.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.col_MainService.Visible = True
        Me.col_MainService.VisibleIndex = 9
        Me.col_MainService.Width = 52
        '
        'col_Keeping
        '
        Me.col_Keeping.Caption = "Φύλαξη"
        Me.col_Keeping.FieldName = "Keeping"
        Me.col_Keeping.Name = "col_Keeping"
        Me.col_Keeping.OptionsColumn.AllowIncrementalSearch = False
        Me.col_Keeping.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.col_Keeping.Visible = True
        Me.col_Keeping.VisibleIndex = 10
        Me.col_Keeping.Width = 48
        '
        'col_Advance
        '
        Me.col_Advance.Caption = "Προκαταβολή"
        Me.col_Advance.DisplayFormat.FormatString = "c0"
        Me.col_Advance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.col_Advance.FieldName = "Advance"
        Me.col_Advance.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Right
        Me.col_Advance.Name = "col_Advance"
        Me.col_Advance.OptionsColumn.AllowIncrementalSearch = False
        Me.col_Advance.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Advance", "{0:c0}")})
        Me.col_Advance.Visible = True
        Me.col_Advance.VisibleIndex = 14
        Me.col_Advance.Width = 83
        '
        'col_Start
        '
        Me.col_Start.Caption = "Από"
        Me.col_Start.FieldName = "Start"
        Me.col_Start.Name = "col_Start"
        Me.col_Start.OptionsColumn.AllowIncrementalSearch = False
        Me.col_Start.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        '
        'col_Finish
        '
        Me.col_Finish.Caption = "Εως"
        Me.col_Finish.FieldName = "Finish"
        Me.col_Finish.Name = "col_Finish"
        Me.col_Finish.OptionsColumn.AllowIncrementalSearch = False
        Me.col_Finish.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.col_Finish.UnboundExpression = "AddHours([col_Finish_Localized], 3)"
        '
        'col_DoDate_Localized
        '
        Me.col_DoDate_Localized.Caption = "Ημερομηνία"
        Me.col_DoDate_Localized.FieldName = "DoDate_localized"
        Me.col_DoDate_Localized.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.col_DoDate_Localized.Name = "col_DoDate_Localized"
        Me.col_DoDate_Localized.OptionsColumn.AllowIncrementalSearch = False
        Me.col_DoDate_Localized.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "col_DoDate_Localized", "{0}")})
        Me.col_DoDate_Localized.UnboundExpression = "AddHours([DoDate], 3)"
        Me.col_DoDate_Localized.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.col_DoDate_Localized.Visible = True
        Me.col_DoDate_Localized.VisibleIndex = 1
        '
        'col_PrintDate_Localized
        '
        Me.col_PrintDate_Localized.AppearanceCell.Options.UseTextOptions = True
        Me.col_PrintDate_Localized.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.col_PrintDate_Localized.Caption = "Εκτυπώθηκε"
        Me.col_PrintDate_Localized.DisplayFormat.FormatString = "HH:mm"
        Me.col_PrintDate_Localized.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.col_PrintDate_Localized.FieldName = "PrintDate_localized"
        Me.col_PrintDate_Localized.Name = "col_PrintDate_Localized"
        Me.col_PrintDate_Localized.OptionsColumn.AllowIncrementalSearch = False
        Me.col_PrintDate_Localized.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.col_PrintDate_Localized.UnboundExpression = "AddHours([PrintDate], 3)"
        Me.col_PrintDate_Localized.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.col_PrintDate_Localized.Visible = True
        Me.col_PrintDate_Localized.VisibleIndex = 4
        Me.col_PrintDate_Localized.Width = 55
        '
        'col_Finish_Localized
        '
        Me.col_Finish_Localized.Caption = "Εως"
        Me.col_Finish_Localized.FieldName = "col_Finish_Localized"
        Me.col_Finish_Localized.Name = "col_Finish_Localized"
        Me.col_Finish_Localized.OptionsColumn.AllowIncrementalSearch = False
        Me.col_Finish_Localized.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.col_Finish_Localized.UnboundExpression = "AddHours([PrintDate], 3)"
        Me.col_Finish_Localized.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        '
        'col_Repairs
        '
        Me.col_Repairs.Caption = "Επισκευές"
        Me.col_Repairs.FieldName = "Repairs"
        Me.col_Repairs.Name = "col_Repairs"
        Me.col_Repairs.OptionsColumn.AllowIncrementalSearch = False
        Me.col_Repairs.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.col_Repairs.Visible = True
        Me.col_Repairs.VisibleIndex = 11
        Me.col_Repairs.Width = 51
        '
        'col_Errors
        '
        Me.col_Errors.Caption = "Σφάλματα"
        Me.col_Errors.FieldName = "Errors"
        Me.col_Errors.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.col_Errors.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.col_Errors.ImageOptions.SvgImage = CType(resources.GetObject("col_Errors.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.col_Errors.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.col_Errors.Name = "col_Errors"
        Me.col_Errors.OptionsColumn.AllowEdit = False
        Me.col_Errors.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.col_Errors.OptionsColumn.AllowIncrementalSearch = False
        Me.col_Errors.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.col_Errors.OptionsColumn.AllowMove = False
        Me.col_Errors.OptionsColumn.AllowShowHide = False
        Me.col_Errors.OptionsColumn.AllowSize = False
        Me.col_Errors.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.col_Errors.OptionsColumn.FixedWidth = True
        Me.col_Errors.OptionsColumn.ShowCaption = False
        Me.col_Errors.Visible = True
        Me.col_Errors.VisibleIndex = 0
        Me.col_Errors.Width = 36
        '
        'col_Discount
        '
        Me.col_Discount.Caption = "Εκπτωση"
        Me.col_Discount.DisplayFormat.FormatString = "n2"
        Me.col_Discount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.col_Discount.FieldName = "Discount"
        Me.col_Discount.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Right
        Me.col_Discount.Name = "col_Discount"
        Me.col_Discount.OptionsColumn.AllowIncrementalSearch = False
        Me.col_Discount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "Discount", "{0:n2}")})
        Me.col_Discount.Visible = True
        Me.col_Discount.VisibleIndex = 15
        '
        'col_MonthOfDelivery
        '
        Me.col_MonthOfDelivery.Caption = "Μήνας"
        Me.col_MonthOfDelivery.FieldName = "Month"
        Me.col_MonthOfDelivery.Name = "col_MonthOfDelivery"
        Me.col_MonthOfDelivery.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.col_MonthOfDelivery.Visible = True
        Me.col_MonthOfDelivery.VisibleIndex = 12
        Me.col_MonthOfDelivery.Width = 51
        '
        'col_Canceled
        '
        Me.col_Canceled.Caption = "Ακυρωμένο"
        Me.col_Canceled.FieldName = "Canceled_localized"
        Me.col_Canceled.Name = "col_Canceled"
        Me.col_Canceled.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.col_Canceled.Visible = True
        Me.col_Canceled.VisibleIndex = 3
        Me.col_Canceled.Width = 51
        '
        'col_CarpetSums
        '
        Me.col_CarpetSums.Caption = "Περίληψη"
        Me.col_CarpetSums.FieldName = "CarpetSums"
        Me.col_CarpetSums.Name = "col_CarpetSums"
        Me.col_CarpetSums.Visible = True
        Me.col_CarpetSums.VisibleIndex = 13
        Me.col_CarpetSums.Width = 100
        '
        'uc_UltraMobileDocs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl)
        Me.Name = "uc_UltraMobileDocs"
        Me.Size = New System.Drawing.Size(1179, 419)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpBS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents col_OID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_DoDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_PrintDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Number As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Items As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Min As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Max As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Customer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_MainService As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Keeping As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Advance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_DoDate_Localized As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_PrintDate_Localized As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Start As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Finish As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Finish_Localized As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Repairs As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Errors As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Discount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_MonthOfDelivery As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Canceled As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_CarpetSums As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XpBS As DevExpress.Xpo.XPBindingSource

End Class
