Option Strict Off
Option Explicit On

Partial Public Class DashboardWin

Public Shared ReadOnly Property CommandScatterChartPointLabelOptionsDescription As String
Get
Return ResourceManager.GetString("CommandScatterChartPointLabelOptionsDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandScatterChartShowLegendCaption As String
Get
Return ResourceManager.GetString("CommandScatterChartShowLegendCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandScatterChartShowLegendDescription As String
Get
Return ResourceManager.GetString("CommandScatterChartShowLegendDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandScatterChartXAxisSettingsCaption As String
Get
Return ResourceManager.GetString("CommandScatterChartXAxisSettingsCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandScatterChartXAxisSettingsDescription As String
Get
Return ResourceManager.GetString("CommandScatterChartXAxisSettingsDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandScatterChartYAxisSettingsCaption As String
Get
Return ResourceManager.GetString("CommandScatterChartYAxisSettingsCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandScatterChartYAxisSettingsDescription As String
Get
Return ResourceManager.GetString("CommandScatterChartYAxisSettingsDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandSelectDashboardCaption As String
Get
Return ResourceManager.GetString("CommandSelectDashboardCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandSelectDashboardDescription As String
Get
Return ResourceManager.GetString("CommandSelectDashboardDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandSelectDashboardItemGroupCaption As String
Get
Return ResourceManager.GetString("CommandSelectDashboardItemGroupCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandSelectDashboardItemGroupDescription As String
Get
Return ResourceManager.GetString("CommandSelectDashboardItemGroupDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandSelectDashboardTabPageCaption As String
Get
Return ResourceManager.GetString("CommandSelectDashboardTabPageCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandSelectDashboardTabPageDescription As String
Get
Return ResourceManager.GetString("CommandSelectDashboardTabPageDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandSelectDateTimePeriod As String
Get
Return ResourceManager.GetString("CommandSelectDateTimePeriod", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandSelectOtherValues As String
Get
Return ResourceManager.GetString("CommandSelectOtherValues", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandSelectTabContainerCaption As String
Get
Return ResourceManager.GetString("CommandSelectTabContainerCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandSelectTabContainerDescription As String
Get
Return ResourceManager.GetString("CommandSelectTabContainerDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandServerModeCaption As String
Get
Return ResourceManager.GetString("CommandServerModeCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandServerModeDescription As String
Get
Return ResourceManager.GetString("CommandServerModeDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandSetCurrencyCultureCaption As String
Get
Return ResourceManager.GetString("CommandSetCurrencyCultureCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandSetCurrencyCultureDescription As String
Get
Return ResourceManager.GetString("CommandSetCurrencyCultureDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandShowCaptionCaption As String
Get
Return ResourceManager.GetString("CommandShowCaptionCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandShowCaptionDescription As String
Get
Return ResourceManager.GetString("CommandShowCaptionDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandSingleMasterFilterCaption As String
Get
Return ResourceManager.GetString("CommandSingleMasterFilterCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandSingleMasterFilterDescription As String
Get
Return ResourceManager.GetString("CommandSingleMasterFilterDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandSingleMasterFilterDisabledDescription As String
Get
Return ResourceManager.GetString("CommandSingleMasterFilterDisabledDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTabPageIgnoreMasterFiltersCaption As String
Get
Return ResourceManager.GetString("CommandTabPageIgnoreMasterFiltersCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTabPageIgnoreMasterFiltersDescription As String
Get
Return ResourceManager.GetString("CommandTabPageIgnoreMasterFiltersDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTabPageMasterFilterCaption As String
Get
Return ResourceManager.GetString("CommandTabPageMasterFilterCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTabPageMasterFilterDescription As String
Get
Return ResourceManager.GetString("CommandTabPageMasterFilterDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTargetDimensionsArgumentsCaption As String
Get
Return ResourceManager.GetString("CommandTargetDimensionsArgumentsCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTargetDimensionsArgumentsDescription As String
Get
Return ResourceManager.GetString("CommandTargetDimensionsArgumentsDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTargetDimensionsPointsCaption As String
Get
Return ResourceManager.GetString("CommandTargetDimensionsPointsCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTargetDimensionsPointsDescription As String
Get
Return ResourceManager.GetString("CommandTargetDimensionsPointsDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTargetDimensionsSeriesCaption As String
Get
Return ResourceManager.GetString("CommandTargetDimensionsSeriesCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTargetDimensionsSeriesDescription As String
Get
Return ResourceManager.GetString("CommandTargetDimensionsSeriesDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTextBoxEditTextCaption As String
Get
Return ResourceManager.GetString("CommandTextBoxEditTextCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTextBoxEditTextDescription As String
Get
Return ResourceManager.GetString("CommandTextBoxEditTextDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTextBoxEditTextRibbonCaption As String
Get
Return ResourceManager.GetString("CommandTextBoxEditTextRibbonCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTextBoxInsertFieldCaption As String
Get
Return ResourceManager.GetString("CommandTextBoxInsertFieldCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTextBoxInsertFieldDescription As String
Get
Return ResourceManager.GetString("CommandTextBoxInsertFieldDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTransposeChartDescription As String
Get
Return ResourceManager.GetString("CommandTransposeChartDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTransposeItemCaption As String
Get
Return ResourceManager.GetString("CommandTransposeItemCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTransposePieDescription As String
Get
Return ResourceManager.GetString("CommandTransposePieDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTransposePivotDescription As String
Get
Return ResourceManager.GetString("CommandTransposePivotDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTransposeScatterChartDescription As String
Get
Return ResourceManager.GetString("CommandTransposeScatterChartDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapBottomLeftToTopRightLayoutDirectionCaption As String
Get
Return ResourceManager.GetString("CommandTreemapBottomLeftToTopRightLayoutDirectionCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapBottomLeftToTopRightLayoutDirectionDescription As String
Get
Return ResourceManager.GetString("CommandTreemapBottomLeftToTopRightLayoutDirectionDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapBottomRightToTopLeftLayoutDirectionCaption As String
Get
Return ResourceManager.GetString("CommandTreemapBottomRightToTopLeftLayoutDirectionCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapBottomRightToTopLeftLayoutDirectionDescription As String
Get
Return ResourceManager.GetString("CommandTreemapBottomRightToTopLeftLayoutDirectionDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapGroupLabelsArgumentAndValueCaption As String
Get
Return ResourceManager.GetString("CommandTreemapGroupLabelsArgumentAndValueCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapGroupLabelsArgumentAndValueDescription As String
Get
Return ResourceManager.GetString("CommandTreemapGroupLabelsArgumentAndValueDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapGroupLabelsArgumentCaption As String
Get
Return ResourceManager.GetString("CommandTreemapGroupLabelsArgumentCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapGroupLabelsArgumentDescription As String
Get
Return ResourceManager.GetString("CommandTreemapGroupLabelsArgumentDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapGroupLabelsCaption As String
Get
Return ResourceManager.GetString("CommandTreemapGroupLabelsCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapGroupLabelsDescription As String
Get
Return ResourceManager.GetString("CommandTreemapGroupLabelsDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapGroupLabelsNoneCaption As String
Get
Return ResourceManager.GetString("CommandTreemapGroupLabelsNoneCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapGroupLabelsNoneDescription As String
Get
Return ResourceManager.GetString("CommandTreemapGroupLabelsNoneDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapGroupLabelsValueCaption As String
Get
Return ResourceManager.GetString("CommandTreemapGroupLabelsValueCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapGroupLabelsValueDescription As String
Get
Return ResourceManager.GetString("CommandTreemapGroupLabelsValueDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapGroupTooltipsArgumentAndValueCaption As String
Get
Return ResourceManager.GetString("CommandTreemapGroupTooltipsArgumentAndValueCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapGroupTooltipsArgumentAndValueDescription As String
Get
Return ResourceManager.GetString("CommandTreemapGroupTooltipsArgumentAndValueDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapGroupTooltipsArgumentCaption As String
Get
Return ResourceManager.GetString("CommandTreemapGroupTooltipsArgumentCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapGroupTooltipsArgumentDescription As String
Get
Return ResourceManager.GetString("CommandTreemapGroupTooltipsArgumentDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapGroupTooltipsCaption As String
Get
Return ResourceManager.GetString("CommandTreemapGroupTooltipsCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapGroupTooltipsDescription As String
Get
Return ResourceManager.GetString("CommandTreemapGroupTooltipsDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapGroupTooltipsNoneCaption As String
Get
Return ResourceManager.GetString("CommandTreemapGroupTooltipsNoneCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapGroupTooltipsNoneDescription As String
Get
Return ResourceManager.GetString("CommandTreemapGroupTooltipsNoneDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapGroupTooltipsValueCaption As String
Get
Return ResourceManager.GetString("CommandTreemapGroupTooltipsValueCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapGroupTooltipsValueDescription As String
Get
Return ResourceManager.GetString("CommandTreemapGroupTooltipsValueDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapLayoutDirectionCaption As String
Get
Return ResourceManager.GetString("CommandTreemapLayoutDirectionCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapLayoutDirectionDescription As String
Get
Return ResourceManager.GetString("CommandTreemapLayoutDirectionDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapSliceAndDiceLayoutAlgorithmCaption As String
Get
Return ResourceManager.GetString("CommandTreemapSliceAndDiceLayoutAlgorithmCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapSliceAndDiceLayoutAlgorithmDescription As String
Get
Return ResourceManager.GetString("CommandTreemapSliceAndDiceLayoutAlgorithmDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapSquarifiedLayoutAlgorithmCaption As String
Get
Return ResourceManager.GetString("CommandTreemapSquarifiedLayoutAlgorithmCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapSquarifiedLayoutAlgorithmDescription As String
Get
Return ResourceManager.GetString("CommandTreemapSquarifiedLayoutAlgorithmDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapStripedLayoutAlgorithmCaption As String
Get
Return ResourceManager.GetString("CommandTreemapStripedLayoutAlgorithmCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapStripedLayoutAlgorithmDescription As String
Get
Return ResourceManager.GetString("CommandTreemapStripedLayoutAlgorithmDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTileLabelsArgumentAndValueCaption As String
Get
Return ResourceManager.GetString("CommandTreemapTileLabelsArgumentAndValueCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTileLabelsArgumentAndValueDescription As String
Get
Return ResourceManager.GetString("CommandTreemapTileLabelsArgumentAndValueDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTileLabelsArgumentCaption As String
Get
Return ResourceManager.GetString("CommandTreemapTileLabelsArgumentCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTileLabelsArgumentDescription As String
Get
Return ResourceManager.GetString("CommandTreemapTileLabelsArgumentDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTileLabelsCaption As String
Get
Return ResourceManager.GetString("CommandTreemapTileLabelsCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTileLabelsDescription As String
Get
Return ResourceManager.GetString("CommandTreemapTileLabelsDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTileLabelsNoneCaption As String
Get
Return ResourceManager.GetString("CommandTreemapTileLabelsNoneCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTileLabelsNoneDescription As String
Get
Return ResourceManager.GetString("CommandTreemapTileLabelsNoneDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTileLabelsValueCaption As String
Get
Return ResourceManager.GetString("CommandTreemapTileLabelsValueCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTileLabelsValueDescription As String
Get
Return ResourceManager.GetString("CommandTreemapTileLabelsValueDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTileTooltipsArgumentAndValueCaption As String
Get
Return ResourceManager.GetString("CommandTreemapTileTooltipsArgumentAndValueCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTileTooltipsArgumentAndValueDescription As String
Get
Return ResourceManager.GetString("CommandTreemapTileTooltipsArgumentAndValueDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTileTooltipsArgumentCaption As String
Get
Return ResourceManager.GetString("CommandTreemapTileTooltipsArgumentCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTileTooltipsArgumentDescription As String
Get
Return ResourceManager.GetString("CommandTreemapTileTooltipsArgumentDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTileTooltipsCaption As String
Get
Return ResourceManager.GetString("CommandTreemapTileTooltipsCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTileTooltipsDescription As String
Get
Return ResourceManager.GetString("CommandTreemapTileTooltipsDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTileTooltipsNoneCaption As String
Get
Return ResourceManager.GetString("CommandTreemapTileTooltipsNoneCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTileTooltipsNoneDescription As String
Get
Return ResourceManager.GetString("CommandTreemapTileTooltipsNoneDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTileTooltipsValueCaption As String
Get
Return ResourceManager.GetString("CommandTreemapTileTooltipsValueCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTileTooltipsValueDescription As String
Get
Return ResourceManager.GetString("CommandTreemapTileTooltipsValueDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTopLeftToBottomRightLayoutDirectionCaption As String
Get
Return ResourceManager.GetString("CommandTreemapTopLeftToBottomRightLayoutDirectionCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTopLeftToBottomRightLayoutDirectionDescription As String
Get
Return ResourceManager.GetString("CommandTreemapTopLeftToBottomRightLayoutDirectionDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTopRightToBottomLeftLayoutDirectionCaption As String
Get
Return ResourceManager.GetString("CommandTreemapTopRightToBottomLeftLayoutDirectionCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreemapTopRightToBottomLeftLayoutDirectionDescription As String
Get
Return ResourceManager.GetString("CommandTreemapTopRightToBottomLeftLayoutDirectionDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreeViewAutoExpandCaption As String
Get
Return ResourceManager.GetString("CommandTreeViewAutoExpandCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandTreeViewAutoExpandDescription As String
Get
Return ResourceManager.GetString("CommandTreeViewAutoExpandDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandUndoCaption As String
Get
Return ResourceManager.GetString("CommandUndoCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandUndoDescription As String
Get
Return ResourceManager.GetString("CommandUndoDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandUnsupportedCaption As String
Get
Return ResourceManager.GetString("CommandUnsupportedCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandUnsupportedDescription As String
Get
Return ResourceManager.GetString("CommandUnsupportedDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandUpdateDataExtractCaption As String
Get
Return ResourceManager.GetString("CommandUpdateDataExtractCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandUpdateDataExtractDescription As String
Get
Return ResourceManager.GetString("CommandUpdateDataExtractDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandUseGlobalColorsCaption As String
Get
Return ResourceManager.GetString("CommandUseGlobalColorsCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandUseGlobalColorsDescription As String
Get
Return ResourceManager.GetString("CommandUseGlobalColorsDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandUseLocalColorsCaption As String
Get
Return ResourceManager.GetString("CommandUseLocalColorsCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandUseLocalColorsDescription As String
Get
Return ResourceManager.GetString("CommandUseLocalColorsDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandWeightedLegendLinearTypeCaption As String
Get
Return ResourceManager.GetString("CommandWeightedLegendLinearTypeCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandWeightedLegendLinearTypeDescription As String
Get
Return ResourceManager.GetString("CommandWeightedLegendLinearTypeDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandWeightedLegendNestedTypeCaption As String
Get
Return ResourceManager.GetString("CommandWeightedLegendNestedTypeCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandWeightedLegendNestedTypeDescription As String
Get
Return ResourceManager.GetString("CommandWeightedLegendNestedTypeDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandWeightedLegendNoneTypeCaption As String
Get
Return ResourceManager.GetString("CommandWeightedLegendNoneTypeCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CommandWeightedLegendNoneTypeDescription As String
Get
Return ResourceManager.GetString("CommandWeightedLegendNoneTypeDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property ConfigureExtractDataSource As String
Get
Return ResourceManager.GetString("ConfigureExtractDataSource", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property ConfigureExtractDataSourceHeaderDescription As String
Get
Return ResourceManager.GetString("ConfigureExtractDataSourceHeaderDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property ConfigureFederationCalculatedFieldsPageView_SourceCalculatedFieldExpression As String
Get
Return ResourceManager.GetString("ConfigureFederationCalculatedFieldsPageView_SourceCalculatedFieldExpression", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property ConfigureFederationCalculatedFieldsPageView_SourceFieldNameCaption As String
Get
Return ResourceManager.GetString("ConfigureFederationCalculatedFieldsPageView_SourceFieldNameCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property ConfigureFederationCalculatedFieldsPageView_TargetCalculatedFieldExpression As String
Get
Return ResourceManager.GetString("ConfigureFederationCalculatedFieldsPageView_TargetCalculatedFieldExpression", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property ConfigureFederationCalculatedFieldsPageView_TargetFieldNameCaption As String
Get
Return ResourceManager.GetString("ConfigureFederationCalculatedFieldsPageView_TargetFieldNameCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property ConfigureFederationCalculatedFieldsPageViewHeaderDescription As String
Get
Return ResourceManager.GetString("ConfigureFederationCalculatedFieldsPageViewHeaderDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property ConfigureOlapParametersPageViewHeaderDescription As String
Get
Return ResourceManager.GetString("ConfigureOlapParametersPageViewHeaderDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property ConnectionErrorFormDetailPattern As String
Get
Return ResourceManager.GetString("ConnectionErrorFormDetailPattern", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CreateExtractDataSourceHeaderDescription As String
Get
Return ResourceManager.GetString("CreateExtractDataSourceHeaderDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CurrencyInvariantRegion As String
Get
Return ResourceManager.GetString("CurrencyInvariantRegion", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CustomItemCustomControlProviderIsNotInitializedExceptionMessage As String
Get
Return ResourceManager.GetString("CustomItemCustomControlProviderIsNotInitializedExceptionMessage", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CustomItemMetadataIsNotFoundExceptionMessage As String
Get
Return ResourceManager.GetString("CustomItemMetadataIsNotFoundExceptionMessage", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property CustomPeriod As String
Get
Return ResourceManager.GetString("CustomPeriod", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DashboardCurrencyUseCurrentCurrency As String
Get
Return ResourceManager.GetString("DashboardCurrencyUseCurrentCurrency", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DashboardDesignerCaption As String
Get
Return ResourceManager.GetString("DashboardDesignerCaption", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DashboardDesignerConfirmSaveMessage As String
Get
Return ResourceManager.GetString("DashboardDesignerConfirmSaveMessage", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DashboardDesignerDataObsoleteMessage As String
Get
Return ResourceManager.GetString("DashboardDesignerDataObsoleteMessage", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DashboardDesignerDataReducedMessage As String
Get
Return ResourceManager.GetString("DashboardDesignerDataReducedMessage", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DashboardDesignerDefaultDashboardName As String
Get
Return ResourceManager.GetString("DashboardDesignerDefaultDashboardName", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DashboardDesignerEmptyMessage As String
Get
Return ResourceManager.GetString("DashboardDesignerEmptyMessage", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DashboardDesignerUnableCreateBarsMessage As String
Get
Return ResourceManager.GetString("DashboardDesignerUnableCreateBarsMessage", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DashboardDesignerUnableCreateRibbonMessage As String
Get
Return ResourceManager.GetString("DashboardDesignerUnableCreateRibbonMessage", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DashboardFormatConditionBetweenOrEqualTemplate As String
Get
Return ResourceManager.GetString("DashboardFormatConditionBetweenOrEqualTemplate", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DashboardFormatConditionBetweenTemplate As String
Get
Return ResourceManager.GetString("DashboardFormatConditionBetweenTemplate", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DashboardFormatConditionPercentValue As String
Get
Return ResourceManager.GetString("DashboardFormatConditionPercentValue", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DashboardFormatConditionTemplate As String
Get
Return ResourceManager.GetString("DashboardFormatConditionTemplate", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DashboardLoadingError As String
Get
Return ResourceManager.GetString("DashboardLoadingError", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DashboardSavingError As String
Get
Return ResourceManager.GetString("DashboardSavingError", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DashboardSavingErrorDetails As String
Get
Return ResourceManager.GetString("DashboardSavingErrorDetails", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DashboardViewerEmptyDesignerMessage As String
Get
Return ResourceManager.GetString("DashboardViewerEmptyDesignerMessage", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataConnectionParametersDialog As String
Get
Return ResourceManager.GetString("DataConnectionParametersDialog", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataConnectionParametersDialogCaptionUnableToConnect As String
Get
Return ResourceManager.GetString("DataConnectionParametersDialogCaptionUnableToConnect", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataFieldBrowserCalculatedFieldExpressionEditorMenuItem As String
Get
Return ResourceManager.GetString("DataFieldBrowserCalculatedFieldExpressionEditorMenuItem", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataFieldBrowserCalculatedFieldTypeMenuItem As String
Get
Return ResourceManager.GetString("DataFieldBrowserCalculatedFieldTypeMenuItem", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataFieldBrowserRemoveCalculatedFieldMenuItem As String
Get
Return ResourceManager.GetString("DataFieldBrowserRemoveCalculatedFieldMenuItem", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataFieldBrowserRenameCalculatedFieldMenuItem As String
Get
Return ResourceManager.GetString("DataFieldBrowserRenameCalculatedFieldMenuItem", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataItemCurrencyUseDashboardCurrency As String
Get
Return ResourceManager.GetString("DataItemCurrencyUseDashboardCurrency", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataSourceDataMember As String
Get
Return ResourceManager.GetString("DataSourceDataMember", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataSourceEmptyNameMessage As String
Get
Return ResourceManager.GetString("DataSourceEmptyNameMessage", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataSourceNameExistsMessage As String
Get
Return ResourceManager.GetString("DataSourceNameExistsMessage", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataSourceQuery As String
Get
Return ResourceManager.GetString("DataSourceQuery", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataSourceTypeEF As String
Get
Return ResourceManager.GetString("DataSourceTypeEF", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataSourceTypeEFDescription As String
Get
Return ResourceManager.GetString("DataSourceTypeEFDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataSourceTypeExcel As String
Get
Return ResourceManager.GetString("DataSourceTypeExcel", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataSourceTypeExcelDescription As String
Get
Return ResourceManager.GetString("DataSourceTypeExcelDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataSourceTypeExtract As String
Get
Return ResourceManager.GetString("DataSourceTypeExtract", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataSourceTypeExtractDescription As String
Get
Return ResourceManager.GetString("DataSourceTypeExtractDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataSourceTypeFederation As String
Get
Return ResourceManager.GetString("DataSourceTypeFederation", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataSourceTypeFederationDescription As String
Get
Return ResourceManager.GetString("DataSourceTypeFederationDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataSourceTypeFederationDisabledDescription As String
Get
Return ResourceManager.GetString("DataSourceTypeFederationDisabledDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataSourceTypeJson As String
Get
Return ResourceManager.GetString("DataSourceTypeJson", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataSourceTypeJsonDescription As String
Get
Return ResourceManager.GetString("DataSourceTypeJsonDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataSourceTypeMongoDB As String
Get
Return ResourceManager.GetString("DataSourceTypeMongoDB", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataSourceTypeMongoDBDescription As String
Get
Return ResourceManager.GetString("DataSourceTypeMongoDBDescription", resourceCulture)
End Get
End Property

Public Shared ReadOnly Property DataSourceTypeObject As String
Get
Return ResourceManager.GetString("DataSourceTypeObject", resourceCulture)
End Get
End Property
End Class
