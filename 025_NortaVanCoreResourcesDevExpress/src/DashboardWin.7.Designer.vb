Option Strict Off
Option Explicit On

Imports System


'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
Partial Public Class DashboardWin
    
    '''<summary>
    '''  查找 Aggregate Avg 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property GridColumnTotalAvgBarItemCaption() As String
        Get
            Return ResourceManager.GetString("GridColumnTotalAvgBarItemCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Aggregate Count 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property GridColumnTotalCountBarItemCaption() As String
        Get
            Return ResourceManager.GetString("GridColumnTotalCountBarItemCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Aggregate Max 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property GridColumnTotalMaxBarItemCaption() As String
        Get
            Return ResourceManager.GetString("GridColumnTotalMaxBarItemCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Aggregate Min 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property GridColumnTotalMinBarItemCaption() As String
        Get
            Return ResourceManager.GetString("GridColumnTotalMinBarItemCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Aggregate Sum 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property GridColumnTotalSumBarItemCaption() As String
        Get
            Return ResourceManager.GetString("GridColumnTotalSumBarItemCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Column Width 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property GridColumnWidthMenuItemCaption() As String
        Get
            Return ResourceManager.GetString("GridColumnWidthMenuItemCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Toggle automatic column width mode 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property GridColumnWidthMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("GridColumnWidthMenuItemDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Sort Ascending 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property GridSortAscendingMenuItemCaption() As String
        Get
            Return ResourceManager.GetString("GridSortAscendingMenuItemCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Sort by the ascending order 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property GridSortAscendingMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("GridSortAscendingMenuItemDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Sort Descending 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property GridSortDescendingMenuItemCaption() As String
        Get
            Return ResourceManager.GetString("GridSortDescendingMenuItemCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Sort by the descending order 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property GridSortDescendingMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("GridSortDescendingMenuItemDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Add Calculated Field 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemAddCalculatedField() As String
        Get
            Return ResourceManager.GetString("HistoryItemAddCalculatedField", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Add Federation Query 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemAddFederationQuery() As String
        Get
            Return ResourceManager.GetString("HistoryItemAddFederationQuery", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Add Grid Column Total 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemAddGridColumnTotal() As String
        Get
            Return ResourceManager.GetString("HistoryItemAddGridColumnTotal", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Add Query 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemAddQuery() As String
        Get
            Return ResourceManager.GetString("HistoryItemAddQuery", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Bindings 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemBoundImageBindingOptions() As String
        Get
            Return ResourceManager.GetString("HistoryItemBoundImageBindingOptions", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Map Options 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemBubbleMapOptions() As String
        Get
            Return ResourceManager.GetString("HistoryItemBubbleMapOptions", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Edit Expression 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemCalculatedFieldExpression() As String
        Get
            Return ResourceManager.GetString("HistoryItemCalculatedFieldExpression", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Rename 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemCalculatedFieldName() As String
        Get
            Return ResourceManager.GetString("HistoryItemCalculatedFieldName", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Type 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemCalculatedFieldType() As String
        Get
            Return ResourceManager.GetString("HistoryItemCalculatedFieldType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Grid Column Total 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemChangeGridColumnTotal() As String
        Get
            Return ResourceManager.GetString("HistoryItemChangeGridColumnTotal", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Map Viewport 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemChangeMapViewport() As String
        Get
            Return ResourceManager.GetString("HistoryItemChangeMapViewport", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Weighted Legend Type 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemChangeWeightedLegendType() As String
        Get
            Return ResourceManager.GetString("HistoryItemChangeWeightedLegendType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Add Pane 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemChartAddPane() As String
        Get
            Return ResourceManager.GetString("HistoryItemChartAddPane", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Legend Position 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemChartLegendPosition() As String
        Get
            Return ResourceManager.GetString("HistoryItemChartLegendPosition", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Remove Pane 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemChartRemovePane() As String
        Get
            Return ResourceManager.GetString("HistoryItemChartRemovePane", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Orientation 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemChartRotate() As String
        Get
            Return ResourceManager.GetString("HistoryItemChartRotate", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Type 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemChartSeriesType() As String
        Get
            Return ResourceManager.GetString("HistoryItemChartSeriesType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Legend Visibility 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemChartShowLegend() As String
        Get
            Return ResourceManager.GetString("HistoryItemChartShowLegend", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Set X Axis for Series and Pane 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemChartXAxisSettings() As String
        Get
            Return ResourceManager.GetString("HistoryItemChartXAxisSettings", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Set Y Axis for Series and Pane 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemChartYAxisSettings() As String
        Get
            Return ResourceManager.GetString("HistoryItemChartYAxisSettings", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Clear Grid Column Totals 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemClearGridColumnTotals() As String
        Get
            Return ResourceManager.GetString("HistoryItemClearGridColumnTotals", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Type 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemComboBoxChangeType() As String
        Get
            Return ResourceManager.GetString("HistoryItemComboBoxChangeType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Content Arrangement Mode 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemContentArrangement() As String
        Get
            Return ResourceManager.GetString("HistoryItemContentArrangement", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Dashboard Item Type 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemConvertDashboardItemType() As String
        Get
            Return ResourceManager.GetString("HistoryItemConvertDashboardItemType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Set Filtering Scope 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemCrossDataSourceFiltering() As String
        Get
            Return ResourceManager.GetString("HistoryItemCrossDataSourceFiltering", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Date/Time Format 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDataItemDateTimeFormat() As String
        Get
            Return ResourceManager.GetString("HistoryItemDataItemDateTimeFormat", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Numeric Format 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDataItemNumericFormat() As String
        Get
            Return ResourceManager.GetString("HistoryItemDataItemNumericFormat", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Name 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDataItemRename() As String
        Get
            Return ResourceManager.GetString("HistoryItemDataItemRename", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Hide Grand Total 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDataItemShowGrandTotalsDisable() As String
        Get
            Return ResourceManager.GetString("HistoryItemDataItemShowGrandTotalsDisable", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Show Grand Total 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDataItemShowGrandTotalsEnable() As String
        Get
            Return ResourceManager.GetString("HistoryItemDataItemShowGrandTotalsEnable", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Hide Total 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDataItemShowTotalsDisable() As String
        Get
            Return ResourceManager.GetString("HistoryItemDataItemShowTotalsDisable", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Show Total 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDataItemShowTotalsEnable() As String
        Get
            Return ResourceManager.GetString("HistoryItemDataItemShowTotalsEnable", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Hide Values 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDataItemShowValuesDisable() As String
        Get
            Return ResourceManager.GetString("HistoryItemDataItemShowValuesDisable", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Show Values 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDataItemShowValuesEnable() As String
        Get
            Return ResourceManager.GetString("HistoryItemDataItemShowValuesEnable", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Arrangement Mode 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDateFilterChangeArrangementMode() As String
        Get
            Return ResourceManager.GetString("HistoryItemDateFilterChangeArrangementMode", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Date Picker Location 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDateFilterChangeDatePickerLocation() As String
        Get
            Return ResourceManager.GetString("HistoryItemDateFilterChangeDatePickerLocation", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Filter Type 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDateFilterChangeFilterType() As String
        Get
            Return ResourceManager.GetString("HistoryItemDateFilterChangeFilterType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Add Date/Time Period 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDateTimePeriodAdd() As String
        Get
            Return ResourceManager.GetString("HistoryItemDateTimePeriodAdd", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Delete Date/Time Period 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDateTimePeriodDelete() As String
        Get
            Return ResourceManager.GetString("HistoryItemDateTimePeriodDelete", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Edit Date/Time Period 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDateTimePeriodEdit() As String
        Get
            Return ResourceManager.GetString("HistoryItemDateTimePeriodEdit", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Move Date/Time Period 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDateTimePeriodMove() As String
        Get
            Return ResourceManager.GetString("HistoryItemDateTimePeriodMove", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Rename Date/Time Period 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDateTimePeriodRename() As String
        Get
            Return ResourceManager.GetString("HistoryItemDateTimePeriodRename", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Add Date/Time Periods 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDateTimePeriodsAdd() As String
        Get
            Return ResourceManager.GetString("HistoryItemDateTimePeriodsAdd", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Delete Data Source 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDeleteDataSource() As String
        Get
            Return ResourceManager.GetString("HistoryItemDeleteDataSource", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Delete Federation Query 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDeleteFederationQuery() As String
        Get
            Return ResourceManager.GetString("HistoryItemDeleteFederationQuery", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Remove Item 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDeleteItem() As String
        Get
            Return ResourceManager.GetString("HistoryItemDeleteItem", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Delete MongoDB Query 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDeleteMongoDBQuery() As String
        Get
            Return ResourceManager.GetString("HistoryItemDeleteMongoDBQuery", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Delete Query 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDeleteQuery() As String
        Get
            Return ResourceManager.GetString("HistoryItemDeleteQuery", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Color Mode 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDimensionColoringMode() As String
        Get
            Return ResourceManager.GetString("HistoryItemDimensionColoringMode", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Separate Child Values 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDimensionGroupChildValues() As String
        Get
            Return ResourceManager.GetString("HistoryItemDimensionGroupChildValues", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Group Interval 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDimensionGroupInterval() As String
        Get
            Return ResourceManager.GetString("HistoryItemDimensionGroupInterval", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Set Sorting 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDimensionSorting() As String
        Get
            Return ResourceManager.GetString("HistoryItemDimensionSorting", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Sort Order 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDimensionSortOrder() As String
        Get
            Return ResourceManager.GetString("HistoryItemDimensionSortOrder", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Top N Options 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDimensionSpecifyTopN() As String
        Get
            Return ResourceManager.GetString("HistoryItemDimensionSpecifyTopN", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Disable Fit to Contents 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDisableGridColumnFitToContent() As String
        Get
            Return ResourceManager.GetString("HistoryItemDisableGridColumnFitToContent", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Disable Manual Column Width 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDisableGridColumnFixedWidth() As String
        Get
            Return ResourceManager.GetString("HistoryItemDisableGridColumnFixedWidth", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Disable Weighted Legend 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDisableWeightedLegend() As String
        Get
            Return ResourceManager.GetString("HistoryItemDisableWeightedLegend", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Disable 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDisabling() As String
        Get
            Return ResourceManager.GetString("HistoryItemDisabling", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Display As Page 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDisplayItemAsPage() As String
        Get
            Return ResourceManager.GetString("HistoryItemDisplayItemAsPage", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Drill Down/Up 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDrillDown() As String
        Get
            Return ResourceManager.GetString("HistoryItemDrillDown", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Duplicate Item 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemDuplicateItem() As String
        Get
            Return ResourceManager.GetString("HistoryItemDuplicateItem", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Edit Connection 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemEditConnection() As String
        Get
            Return ResourceManager.GetString("HistoryItemEditConnection", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Color Scheme 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemEditDashboardColorScheme() As String
        Get
            Return ResourceManager.GetString("HistoryItemEditDashboardColorScheme", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Configure Parameters 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemEditDashboardParameters() As String
        Get
            Return ResourceManager.GetString("HistoryItemEditDashboardParameters", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Dashboard Title 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemEditDashboardTitle() As String
        Get
            Return ResourceManager.GetString("HistoryItemEditDashboardTitle", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Edit Data Source 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemEditDataSource() As String
        Get
            Return ResourceManager.GetString("HistoryItemEditDataSource", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Parameter Settings 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemEditExtractParameters() As String
        Get
            Return ResourceManager.GetString("HistoryItemEditExtractParameters", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Edit Federation Query 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemEditFederationQuery() As String
        Get
            Return ResourceManager.GetString("HistoryItemEditFederationQuery", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Edit Filters 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemEditFilter() As String
        Get
            Return ResourceManager.GetString("HistoryItemEditFilter", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Color Scheme 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemEditLocalColorScheme() As String
        Get
            Return ResourceManager.GetString("HistoryItemEditLocalColorScheme", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Edit Measure Filters 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemEditMeasureFilter() As String
        Get
            Return ResourceManager.GetString("HistoryItemEditMeasureFilter", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Name/Description 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemEditNames() As String
        Get
            Return ResourceManager.GetString("HistoryItemEditNames", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Edit Query 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemEditQuery() As String
        Get
            Return ResourceManager.GetString("HistoryItemEditQuery", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Edit Query Filters 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemEditQueryFilter() As String
        Get
            Return ResourceManager.GetString("HistoryItemEditQueryFilter", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Edit Visible Data Filters 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemEditVisibleDataFilter() As String
        Get
            Return ResourceManager.GetString("HistoryItemEditVisibleDataFilter", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Enable Fit to Contents 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemEnableGridColumnFitToContent() As String
        Get
            Return ResourceManager.GetString("HistoryItemEnableGridColumnFitToContent", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Enable Manual Column Width 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemEnableGridColumnFixedWidth() As String
        Get
            Return ResourceManager.GetString("HistoryItemEnableGridColumnFixedWidth", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Enable 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemEnabling() As String
        Get
            Return ResourceManager.GetString("HistoryItemEnabling", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Set Restriction Filter 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemExtractSourceOptionsDataSourceFilter() As String
        Get
            Return ResourceManager.GetString("HistoryItemExtractSourceOptionsDataSourceFilter", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Set Master Filter 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemFilterDataSource() As String
        Get
            Return ResourceManager.GetString("HistoryItemFilterDataSource", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Set Searching 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemFilterElementEnableSearchChanged() As String
        Get
            Return ResourceManager.GetString("HistoryItemFilterElementEnableSearchChanged", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Set Show ‘All’ Value 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemFilterElementShowAllValueChanged() As String
        Get
            Return ResourceManager.GetString("HistoryItemFilterElementShowAllValueChanged", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Clear Conditional Format Rules 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemFormatRuleClear() As String
        Get
            Return ResourceManager.GetString("HistoryItemFormatRuleClear", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Add Conditional Format Rule 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemFormatRuleCreate() As String
        Get
            Return ResourceManager.GetString("HistoryItemFormatRuleCreate", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Conditional Format Rule 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemFormatRuleEdit() As String
        Get
            Return ResourceManager.GetString("HistoryItemFormatRuleEdit", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Enable Conditional Format Rule 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemFormatRulePropertyEnabled() As String
        Get
            Return ResourceManager.GetString("HistoryItemFormatRulePropertyEnabled", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Delete Conditional Format Rules 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemFormatRulesDelete() As String
        Get
            Return ResourceManager.GetString("HistoryItemFormatRulesDelete", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Reorder Conditional Format Rules 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemFormatRulesMove() As String
        Get
            Return ResourceManager.GetString("HistoryItemFormatRulesMove", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Scale Range 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemGaugeRange() As String
        Get
            Return ResourceManager.GetString("HistoryItemGaugeRange", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Captions’ Visibility 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemGaugeShowCaptions() As String
        Get
            Return ResourceManager.GetString("HistoryItemGaugeShowCaptions", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Gauge Type 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemGaugeViewType() As String
        Get
            Return ResourceManager.GetString("HistoryItemGaugeViewType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Enable Clusterization 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemGeoPointMapClusterization() As String
        Get
            Return ResourceManager.GetString("HistoryItemGeoPointMapClusterization", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Fit Column Width To Contents 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemGridAutoFitToContentsColumnWidthMode() As String
        Get
            Return ResourceManager.GetString("HistoryItemGridAutoFitToContentsColumnWidthMode", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Fit Columns to Grid Width 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemGridAutoFitToGridColumnWidthMode() As String
        Get
            Return ResourceManager.GetString("HistoryItemGridAutoFitToGridColumnWidthMode", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Alternating Row Color 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemGridBandedRows() As String
        Get
            Return ResourceManager.GetString("HistoryItemGridBandedRows", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Header’s Visibility 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemGridColumnHeaders() As String
        Get
            Return ResourceManager.GetString("HistoryItemGridColumnHeaders", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Fit Column Width Mode 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemGridColumnOptions() As String
        Get
            Return ResourceManager.GetString("HistoryItemGridColumnOptions", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Gridline’s Visibility 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemGridHorizontalLines() As String
        Get
            Return ResourceManager.GetString("HistoryItemGridHorizontalLines", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Enable Manual Column Width Mode 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemGridManualColumnWidthMode() As String
        Get
            Return ResourceManager.GetString("HistoryItemGridManualColumnWidthMode", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Set Vertical Cell Merging 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemGridMergeCells() As String
        Get
            Return ResourceManager.GetString("HistoryItemGridMergeCells", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Column Resizing 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemGridResizeColumns() As String
        Get
            Return ResourceManager.GetString("HistoryItemGridResizeColumns", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Gridline’s Visibility 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemGridVerticalLines() As String
        Get
            Return ResourceManager.GetString("HistoryItemGridVerticalLines", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Text Wrapping 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemGridWordWrap() As String
        Get
            Return ResourceManager.GetString("HistoryItemGridWordWrap", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change the Group Binding 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemGroupIgnoreMasterFilters() As String
        Get
            Return ResourceManager.GetString("HistoryItemGroupIgnoreMasterFilters", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Delete the Group Binding 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemGroupMasterFilter() As String
        Get
            Return ResourceManager.GetString("HistoryItemGroupMasterFilter", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Master Filter Settings 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemIgnoreMasterFilters() As String
        Get
            Return ResourceManager.GetString("HistoryItemIgnoreMasterFilters", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Content Alignment 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemImageAlignment() As String
        Get
            Return ResourceManager.GetString("HistoryItemImageAlignment", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Open Image 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemImageOpen() As String
        Get
            Return ResourceManager.GetString("HistoryItemImageOpen", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Stretch Mode 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemImageSizeMode() As String
        Get
            Return ResourceManager.GetString("HistoryItemImageSizeMode", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Add Group 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemInsertGroup() As String
        Get
            Return ResourceManager.GetString("HistoryItemInsertGroup", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Add Item 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemInsertItem() As String
        Get
            Return ResourceManager.GetString("HistoryItemInsertItem", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change the layout manner 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemLayoutChanged() As String
        Get
            Return ResourceManager.GetString("HistoryItemLayoutChanged", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change View Type 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemListBoxChangeType() As String
        Get
            Return ResourceManager.GetString("HistoryItemListBoxChangeType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Browse MongoDB 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemManageMongoDBQueries() As String
        Get
            Return ResourceManager.GetString("HistoryItemManageMongoDBQueries", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Attribute 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemMapAttribute() As String
        Get
            Return ResourceManager.GetString("HistoryItemMapAttribute", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Adjust Colors 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemMapDelta() As String
        Get
            Return ResourceManager.GetString("HistoryItemMapDelta", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Options 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemMapLayerOptions() As String
        Get
            Return ResourceManager.GetString("HistoryItemMapLayerOptions", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Restrict Navigation 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemMapLockNavigation() As String
        Get
            Return ResourceManager.GetString("HistoryItemMapLockNavigation", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Open Map 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemMapOpen() As String
        Get
            Return ResourceManager.GetString("HistoryItemMapOpen", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Shape Title 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemMapShapeTitleAttribute() As String
        Get
            Return ResourceManager.GetString("HistoryItemMapShapeTitleAttribute", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Legend Visibility 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemMapShowLegend() As String
        Get
            Return ResourceManager.GetString("HistoryItemMapShowLegend", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Unrestrict Navigation 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemMapUnLockNavigation() As String
        Get
            Return ResourceManager.GetString("HistoryItemMapUnLockNavigation", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Value Calculation 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemMeasureCalculation() As String
        Get
            Return ResourceManager.GetString("HistoryItemMeasureCalculation", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Color Mode 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemMeasureColoringMode() As String
        Get
            Return ResourceManager.GetString("HistoryItemMeasureColoringMode", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Set Summary Function 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemMeasureSummaryType() As String
        Get
            Return ResourceManager.GetString("HistoryItemMeasureSummaryType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Modify Selected Bindings 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemModifyBindings() As String
        Get
            Return ResourceManager.GetString("HistoryItemModifyBindings", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Set Master Filter 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemMultipleMasterFilter() As String
        Get
            Return ResourceManager.GetString("HistoryItemMultipleMasterFilter", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 New Data Source 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemNewDataSource() As String
        Get
            Return ResourceManager.GetString("HistoryItemNewDataSource", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Label’s Content 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPieLabelContentType() As String
        Get
            Return ResourceManager.GetString("HistoryItemPieLabelContentType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Label Position 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPieLabelPosition() As String
        Get
            Return ResourceManager.GetString("HistoryItemPieLabelPosition", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Legend Position 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPieLegendPosition() As String
        Get
            Return ResourceManager.GetString("HistoryItemPieLegendPosition", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Enable Weighted Color 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPieMapIsWeighted() As String
        Get
            Return ResourceManager.GetString("HistoryItemPieMapIsWeighted", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Captions’ Visibility 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPieShowCaptions() As String
        Get
            Return ResourceManager.GetString("HistoryItemPieShowCaptions", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Style 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPieStyle() As String
        Get
            Return ResourceManager.GetString("HistoryItemPieStyle", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Tooltip Content 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPieTooltipContentType() As String
        Get
            Return ResourceManager.GetString("HistoryItemPieTooltipContentType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Disable Automatic Column Expansion 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotAutoExpandColumnDisable() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotAutoExpandColumnDisable", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Enable Automatic Column Expansion 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotAutoExpandColumnEnable() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotAutoExpandColumnEnable", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Disable Automatic Row Expansion 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotAutoExpandRowDisable() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotAutoExpandRowDisable", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Enable Automatic Row Expansion 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotAutoExpandRowEnable() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotAutoExpandRowEnable", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Move Column Totals to Far Position 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotColumnTotalsPositionFar() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotColumnTotalsPositionFar", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Move Column Totals to Near Position 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotColumnTotalsPositionNear() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotColumnTotalsPositionNear", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Layout Type to Compact 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotLayoutTypeCompact() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotLayoutTypeCompact", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Layout Type to Tabular 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotLayoutTypeTabular() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotLayoutTypeTabular", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Reset Layout Options to Default 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotResetLayoutOptions() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotResetLayoutOptions", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Move Row Totals to Bottom Position 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotRowTotalsPositionBottom() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotRowTotalsPositionBottom", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Move Row Totals to Top Position 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotRowTotalsPositionTop() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotRowTotalsPositionTop", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Disable Column Grand Totals 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotShowColumnGrandTotalsDisable() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotShowColumnGrandTotalsDisable", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Enable Column Grand Totals 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotShowColumnGrandTotalsEnable() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotShowColumnGrandTotalsEnable", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Disable Column Totals 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotShowColumnTotalsDisable() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotShowColumnTotalsDisable", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Enable Column Totals 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotShowColumnTotalsEnable() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotShowColumnTotalsEnable", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Disable Row Grand Totals 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotShowRowGrandTotalsDisable() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotShowRowGrandTotalsDisable", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Enable Row Grand Totals 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotShowRowGrandTotalsEnable() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotShowRowGrandTotalsEnable", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Disable Row Totals 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotShowRowTotalsDisable() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotShowRowTotalsDisable", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Enable Row Totals 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotShowRowTotalsEnable() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotShowRowTotalsEnable", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Move Values to the Column Headers Area 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotValuesPositionColumns() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotValuesPositionColumns", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Move Values to the Row Headers Area 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemPivotValuesPositionRows() As String
        Get
            Return ResourceManager.GetString("HistoryItemPivotValuesPositionRows", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Date Series Type 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemRangeFilterSeriesType() As String
        Get
            Return ResourceManager.GetString("HistoryItemRangeFilterSeriesType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Remove Calculated Field 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemRemoveCalculatedField() As String
        Get
            Return ResourceManager.GetString("HistoryItemRemoveCalculatedField", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Remove Grid Column Total 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemRemoveGridColumnTotal() As String
        Get
            Return ResourceManager.GetString("HistoryItemRemoveGridColumnTotal", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Rename Data Source 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemRenameDataSource() As String
        Get
            Return ResourceManager.GetString("HistoryItemRenameDataSource", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Rename Federation Query 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemRenameFederationQuery() As String
        Get
            Return ResourceManager.GetString("HistoryItemRenameFederationQuery", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Rename MongoDB Query 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemRenameMongoDBQuery() As String
        Get
            Return ResourceManager.GetString("HistoryItemRenameMongoDBQuery", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Rename Query 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemRenameQuery() As String
        Get
            Return ResourceManager.GetString("HistoryItemRenameQuery", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Restore Map Viewport 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemRestoreMapViewport() As String
        Get
            Return ResourceManager.GetString("HistoryItemRestoreMapViewport", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Edit Point Labels 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemScatterChartPointLabelOptions() As String
        Get
            Return ResourceManager.GetString("HistoryItemScatterChartPointLabelOptions", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Set Server Mode 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemServerMode() As String
        Get
            Return ResourceManager.GetString("HistoryItemServerMode", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Set Currency Culture 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemSetCurrencyCulture() As String
        Get
            Return ResourceManager.GetString("HistoryItemSetCurrencyCulture", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Default Date/Time Period 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemSetDefaultDateTimePeriod() As String
        Get
            Return ResourceManager.GetString("HistoryItemSetDefaultDateTimePeriod", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Item Caption’s Visibility 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemShowCaption() As String
        Get
            Return ResourceManager.GetString("HistoryItemShowCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Set Master Filter 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemSingleMasterFilter() As String
        Get
            Return ResourceManager.GetString("HistoryItemSingleMasterFilter", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Set Target Dimensions 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemTargetDimensions() As String
        Get
            Return ResourceManager.GetString("HistoryItemTargetDimensions", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Edit Text 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemTextBoxEditText() As String
        Get
            Return ResourceManager.GetString("HistoryItemTextBoxEditText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Group Label’s Content 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemTreemapGroupLabelContentType() As String
        Get
            Return ResourceManager.GetString("HistoryItemTreemapGroupLabelContentType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Group Tooltip Content 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemTreemapGroupTooltipContentType() As String
        Get
            Return ResourceManager.GetString("HistoryItemTreemapGroupTooltipContentType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Layout Algorithm 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemTreemapLayoutAlgorithm() As String
        Get
            Return ResourceManager.GetString("HistoryItemTreemapLayoutAlgorithm", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Layout Direction 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemTreemapLayoutDirection() As String
        Get
            Return ResourceManager.GetString("HistoryItemTreemapLayoutDirection", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 Change Tile Label’s Content 的本地化字符串。
    '''</summary>
    Public Shared ReadOnly Property HistoryItemTreemapTileLabelContentType() As String
        Get
            Return ResourceManager.GetString("HistoryItemTreemapTileLabelContentType", resourceCulture)
        End Get
    End Property
    
End Class
