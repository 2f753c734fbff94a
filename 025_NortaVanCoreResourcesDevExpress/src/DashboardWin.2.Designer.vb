Partial Public Class DashboardWin

    Public Shared ReadOnly Property CommandConvertToRangeFilterDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToRangeFilterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandConvertToScatterChartCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToScatterChartCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandConvertToScatterChartDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToScatterChartDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandConvertToTextBoxCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToTextBoxCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandConvertToTextBoxDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToTextBoxDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandConvertToTreemapCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToTreemapCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandConvertToTreemapDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToTreemapDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandConvertToTreeViewCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToTreeViewCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandConvertToTreeViewDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToTreeViewDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandCrossDataSourceFilteringCaption() As String
        Get
            Return ResourceManager.GetString("CommandCrossDataSourceFilteringCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandCrossDataSourceFilteringDescription() As String
        Get
            Return ResourceManager.GetString("CommandCrossDataSourceFilteringDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandCustomizeCalculation() As String
        Get
            Return ResourceManager.GetString("CommandCustomizeCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDashboardParametersCaption() As String
        Get
            Return ResourceManager.GetString("CommandDashboardParametersCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDashboardParametersDescription() As String
        Get
            Return ResourceManager.GetString("CommandDashboardParametersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDashboardTitleCaption() As String
        Get
            Return ResourceManager.GetString("CommandDashboardTitleCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDashboardTitleDescription() As String
        Get
            Return ResourceManager.GetString("CommandDashboardTitleDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDataItemRename() As String
        Get
            Return ResourceManager.GetString("CommandDataItemRename", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDataItemShowGrandTotal() As String
        Get
            Return ResourceManager.GetString("CommandDataItemShowGrandTotal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDataItemShowTotals() As String
        Get
            Return ResourceManager.GetString("CommandDataItemShowTotals", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDataItemShowValues() As String
        Get
            Return ResourceManager.GetString("CommandDataItemShowValues", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterAfterTypeCaption() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterAfterTypeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterAfterTypeDescription() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterAfterTypeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterArrangementModeAutoHeightCaption() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterArrangementModeAutoHeightCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterArrangementModeAutoHeightDescription() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterArrangementModeAutoHeightDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterArrangementModeCaption() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterArrangementModeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterArrangementModeDescription() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterArrangementModeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterArrangementModeHorizontalCaption() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterArrangementModeHorizontalCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterArrangementModeHorizontalDescription() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterArrangementModeHorizontalDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterArrangementModeVerticalCaption() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterArrangementModeVerticalCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterArrangementModeVerticalDescription() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterArrangementModeVerticalDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterBeforeTypeCaption() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterBeforeTypeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterBeforeTypeDescription() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterBeforeTypeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterBetweenTypeCaption() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterBetweenTypeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterBetweenTypeDescription() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterBetweenTypeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterDatePickerLocationCaption() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterDatePickerLocationCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterDatePickerLocationDescription() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterDatePickerLocationDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterDatePickerLocationFarCaption() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterDatePickerLocationFarCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterDatePickerLocationFarDescription() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterDatePickerLocationFarDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterDatePickerLocationHiddenCaption() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterDatePickerLocationHiddenCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterDatePickerLocationHiddenDescription() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterDatePickerLocationHiddenDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterDatePickerLocationNearCaption() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterDatePickerLocationNearCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterDatePickerLocationNearDescription() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterDatePickerLocationNearDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterExactTypeCaption() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterExactTypeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterExactTypeDescription() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterExactTypeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterTypeCaption() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterTypeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDateFilterTypeDescription() As String
        Get
            Return ResourceManager.GetString("CommandDateFilterTypeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDefaultTransposeItemDescription() As String
        Get
            Return ResourceManager.GetString("CommandDefaultTransposeItemDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDeleteDataSourceCaption() As String
        Get
            Return ResourceManager.GetString("CommandDeleteDataSourceCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDeleteDataSourceDescription() As String
        Get
            Return ResourceManager.GetString("CommandDeleteDataSourceDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDeleteDataSourceUsedInDataFederationWarning() As String
        Get
            Return ResourceManager.GetString("CommandDeleteDataSourceUsedInDataFederationWarning", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDeleteFederationQueryCaption() As String
        Get
            Return ResourceManager.GetString("CommandDeleteFederationQueryCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDeleteFederationQueryDescription() As String
        Get
            Return ResourceManager.GetString("CommandDeleteFederationQueryDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDeleteGroupCaption() As String
        Get
            Return ResourceManager.GetString("CommandDeleteGroupCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDeleteGroupDescription() As String
        Get
            Return ResourceManager.GetString("CommandDeleteGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDeleteItemCaption() As String
        Get
            Return ResourceManager.GetString("CommandDeleteItemCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDeleteItemDescription() As String
        Get
            Return ResourceManager.GetString("CommandDeleteItemDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDeleteMongoDBQueryCaption() As String
        Get
            Return ResourceManager.GetString("CommandDeleteMongoDBQueryCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDeleteMongoDBQueryDescription() As String
        Get
            Return ResourceManager.GetString("CommandDeleteMongoDBQueryDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDeleteQueryCaption() As String
        Get
            Return ResourceManager.GetString("CommandDeleteQueryCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDeleteQueryDescription() As String
        Get
            Return ResourceManager.GetString("CommandDeleteQueryDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDeleteTabContainerCaption() As String
        Get
            Return ResourceManager.GetString("CommandDeleteTabContainerCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDeleteTabContainerDescription() As String
        Get
            Return ResourceManager.GetString("CommandDeleteTabContainerDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDeleteTabPageCaption() As String
        Get
            Return ResourceManager.GetString("CommandDeleteTabPageCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDeleteTabPageDescription() As String
        Get
            Return ResourceManager.GetString("CommandDeleteTabPageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDifferenceCalculation() As String
        Get
            Return ResourceManager.GetString("CommandDifferenceCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDimensionGroupChildValues() As String
        Get
            Return ResourceManager.GetString("CommandDimensionGroupChildValues", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDimensionSortAscending() As String
        Get
            Return ResourceManager.GetString("CommandDimensionSortAscending", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDimensionSortDescending() As String
        Get
            Return ResourceManager.GetString("CommandDimensionSortDescending", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDimensionSortModeDisplayText() As String
        Get
            Return ResourceManager.GetString("CommandDimensionSortModeDisplayText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDimensionSortModeID() As String
        Get
            Return ResourceManager.GetString("CommandDimensionSortModeID", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDimensionSortModeKey() As String
        Get
            Return ResourceManager.GetString("CommandDimensionSortModeKey", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDimensionSortModeValue() As String
        Get
            Return ResourceManager.GetString("CommandDimensionSortModeValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDimensionSortNone() As String
        Get
            Return ResourceManager.GetString("CommandDimensionSortNone", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDimensionTopN() As String
        Get
            Return ResourceManager.GetString("CommandDimensionTopN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDisplayItemAsPageCaption() As String
        Get
            Return ResourceManager.GetString("CommandDisplayItemAsPageCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDisplayItemAsPageDescription() As String
        Get
            Return ResourceManager.GetString("CommandDisplayItemAsPageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDrillDownCaption() As String
        Get
            Return ResourceManager.GetString("CommandDrillDownCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDrillDownDescription() As String
        Get
            Return ResourceManager.GetString("CommandDrillDownDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDrillDownDisabledDescription() As String
        Get
            Return ResourceManager.GetString("CommandDrillDownDisabledDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDrillUp() As String
        Get
            Return ResourceManager.GetString("CommandDrillUp", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDuplicateItemCaption() As String
        Get
            Return ResourceManager.GetString("CommandDuplicateItemCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandDuplicateItemDescription() As String
        Get
            Return ResourceManager.GetString("CommandDuplicateItemDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditConnectionCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditConnectionCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditConnectionDescription() As String
        Get
            Return ResourceManager.GetString("CommandEditConnectionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditDashboardColorSchemeCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditDashboardColorSchemeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditDashboardColorSchemeDescription() As String
        Get
            Return ResourceManager.GetString("CommandEditDashboardColorSchemeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditDashboardParametersCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditDashboardParametersCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditDashboardParametersDescription() As String
        Get
            Return ResourceManager.GetString("CommandEditDashboardParametersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditDataSourceCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditDataSourceCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditDataSourceDescription() As String
        Get
            Return ResourceManager.GetString("CommandEditDataSourceDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditDataSourceFilterCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditDataSourceFilterCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditDataSourceFilterDescription() As String
        Get
            Return ResourceManager.GetString("CommandEditDataSourceFilterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditEFDataSourceCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditEFDataSourceCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditEFDataSourceDescription() As String
        Get
            Return ResourceManager.GetString("CommandEditEFDataSourceDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditExcelDataSourceCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditExcelDataSourceCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditExcelDataSourceDescription() As String
        Get
            Return ResourceManager.GetString("CommandEditExcelDataSourceDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditExtractDataSourceCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditExtractDataSourceCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditExtractDataSourceDescription() As String
        Get
            Return ResourceManager.GetString("CommandEditExtractDataSourceDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditExtractSourceCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditExtractSourceCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditExtractSourceDescription() As String
        Get
            Return ResourceManager.GetString("CommandEditExtractSourceDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditExtractSourceQueryCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditExtractSourceQueryCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditFederationQueryCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditFederationQueryCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditFederationQueryDescription() As String
        Get
            Return ResourceManager.GetString("CommandEditFederationQueryDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditFilterCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditFilterCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditFilterDescription() As String
        Get
            Return ResourceManager.GetString("CommandEditFilterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditFilterRibbonCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditFilterRibbonCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditJsonDataSourceCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditJsonDataSourceCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditJsonDataSourceDescription() As String
        Get
            Return ResourceManager.GetString("CommandEditJsonDataSourceDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditLocalColorSchemeCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditLocalColorSchemeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditLocalColorSchemeDescription() As String
        Get
            Return ResourceManager.GetString("CommandEditLocalColorSchemeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditMeasureFilterCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditMeasureFilterCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditNamesCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditNamesCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditNamesDescription() As String
        Get
            Return ResourceManager.GetString("CommandEditNamesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditNamesRibbonCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditNamesRibbonCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditObjectDataSourceCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditObjectDataSourceCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditObjectDataSourceDescription() As String
        Get
            Return ResourceManager.GetString("CommandEditObjectDataSourceDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditQueryCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditQueryCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditQueryDescription() As String
        Get
            Return ResourceManager.GetString("CommandEditQueryDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditQueryFilterCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditQueryFilterCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditQueryFilterDescription() As String
        Get
            Return ResourceManager.GetString("CommandEditQueryFilterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditRulesCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditRulesCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditRulesDescription() As String
        Get
            Return ResourceManager.GetString("CommandEditRulesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditVisibleDataFilterCaption() As String
        Get
            Return ResourceManager.GetString("CommandEditVisibleDataFilterCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandEditVisibleDataFilterDescription() As String
        Get
            Return ResourceManager.GetString("CommandEditVisibleDataFilterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandExportDashboardCaption() As String
        Get
            Return ResourceManager.GetString("CommandExportDashboardCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandExportTo() As String
        Get
            Return ResourceManager.GetString("CommandExportTo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandExportToExcel() As String
        Get
            Return ResourceManager.GetString("CommandExportToExcel", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandExportToImage() As String
        Get
            Return ResourceManager.GetString("CommandExportToImage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandExportToPdf() As String
        Get
            Return ResourceManager.GetString("CommandExportToPdf", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFilterElementAllowEmptyFilterCaption() As String
        Get
            Return ResourceManager.GetString("CommandFilterElementAllowEmptyFilterCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFilterElementAllowEmptyFilterDescription() As String
        Get
            Return ResourceManager.GetString("CommandFilterElementAllowEmptyFilterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFilterElementAllowEmptyFilterOptionDescription() As String
        Get
            Return ResourceManager.GetString("CommandFilterElementAllowEmptyFilterOptionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFilterElementEnableSearchCaption() As String
        Get
            Return ResourceManager.GetString("CommandFilterElementEnableSearchCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFilterElementEnableSearchDescription() As String
        Get
            Return ResourceManager.GetString("CommandFilterElementEnableSearchDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFilterElementShowAllValueCaption() As String
        Get
            Return ResourceManager.GetString("CommandFilterElementShowAllValueCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFilterElementShowAllValueDescription() As String
        Get
            Return ResourceManager.GetString("CommandFilterElementShowAllValueDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleAboveAverage() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleAboveAverage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleAboveAverageDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleAboveAverageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleAboveBelowAverage() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleAboveBelowAverage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleAboveOrEqualAverage() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleAboveOrEqualAverage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleAboveOrEqualAverageDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleAboveOrEqualAverageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleBar() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleBar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleBarDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleBarDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleBarRangeColors() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleBarRangeColors", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleBelowAverage() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleBelowAverage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleBelowAverageDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleBelowAverageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleBelowOrEqualAverage() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleBelowOrEqualAverage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleBelowOrEqualAverageDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleBelowOrEqualAverageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleBetween() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleBetween", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleBetweenDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleBetweenDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleBetweenOrEqual() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleBetweenOrEqual", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleBetweenOrEqualDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleBetweenOrEqualDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleBottomN() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleBottomN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleBottomNDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleBottomNDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleClearDataItem() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleClearDataItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleColorRangeBar() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleColorRangeBar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleColorRangeBarDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleColorRangeBarDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleContains() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleContains", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleContainsDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleContainsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleDateOccurring() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleDateOccurring", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleDateOccurringDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleDateOccurringDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleEqualTo() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleEqualTo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleEqualToDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleEqualToDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleExpression() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleExpression", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleExpressionDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleExpressionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleGradientRangeBar() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleGradientRangeBar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleGradientRangeBarDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleGradientRangeBarDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleGreaterThan() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleGreaterThan", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleGreaterThanDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleGreaterThanDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleGreaterThanOrEqualTo() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleGreaterThanOrEqualTo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleGreaterThanOrEqualToDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleGreaterThanOrEqualToDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleLessThan() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleLessThan", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleLessThanDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleLessThanDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleLessThanOrEqualTo() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleLessThanOrEqualTo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleLessThanOrEqualToDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleLessThanOrEqualToDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleManager() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleManager", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleNotBetween() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleNotBetween", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleNotBetweenDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleNotBetweenDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleNotBetweenOrEqual() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleNotBetweenOrEqual", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleNotBetweenOrEqualDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleNotBetweenOrEqualDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleNotEqualTo() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleNotEqualTo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleNotEqualToDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleNotEqualToDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleRange() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleRange", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleRangeColors() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleRangeColors", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleRangeGradient() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleRangeGradient", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleRangeGradientDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleRangeGradientDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleRangeIcons() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleRangeIcons", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleRangeSet() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleRangeSet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleRangeSetDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleRangeSetDescription", resourceCulture)
        End Get
    End Property
End Class
