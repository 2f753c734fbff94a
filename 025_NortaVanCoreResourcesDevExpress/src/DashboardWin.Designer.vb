
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Partial Public Class DashboardWin
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub
    
    '<summary>
    '  Returns the cached ResourceManager instance used by this class.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.DashboardWin", GetType(DashboardWin).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '<summary>
    '  Overrides the current thread's CurrentUICulture property for all
    '  resource lookups using this strongly typed resource class.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property
    
    Public Shared ReadOnly Property AddDashboardParameter() As String
        Get
            Return ResourceManager.GetString("AddDashboardParameter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AddGridColumnTotalBarItemCaption() As String
        Get
            Return ResourceManager.GetString("AddGridColumnTotalBarItemCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AutomaticUpdatesCaption() As String
        Get
            Return ResourceManager.GetString("AutomaticUpdatesCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AutomaticUpdatesDescription() As String
        Get
            Return ResourceManager.GetString("AutomaticUpdatesDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BarDashboardCaption() As String
        Get
            Return ResourceManager.GetString("BarDashboardCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BarDataSourceName() As String
        Get
            Return ResourceManager.GetString("BarDataSourceName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BarHomeName() As String
        Get
            Return ResourceManager.GetString("BarHomeName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BarViewName() As String
        Get
            Return ResourceManager.GetString("BarViewName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CalculatedFieldContainsAggrError() As String
        Get
            Return ResourceManager.GetString("CalculatedFieldContainsAggrError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CalculatedFieldTypeBoolean() As String
        Get
            Return ResourceManager.GetString("CalculatedFieldTypeBoolean", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CalculatedFieldTypeDateTime() As String
        Get
            Return ResourceManager.GetString("CalculatedFieldTypeDateTime", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CalculatedFieldTypeDecimal() As String
        Get
            Return ResourceManager.GetString("CalculatedFieldTypeDecimal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CalculatedFieldTypeDouble() As String
        Get
            Return ResourceManager.GetString("CalculatedFieldTypeDouble", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CalculatedFieldTypeLong() As String
        Get
            Return ResourceManager.GetString("CalculatedFieldTypeLong", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CalculatedFieldTypeString() As String
        Get
            Return ResourceManager.GetString("CalculatedFieldTypeString", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CalculatedFieldTypeUnknown() As String
        Get
            Return ResourceManager.GetString("CalculatedFieldTypeUnknown", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CalculationAlongSpecificDimensions() As String
        Get
            Return ResourceManager.GetString("CalculationAlongSpecificDimensions", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CalculationTypeDifference() As String
        Get
            Return ResourceManager.GetString("CalculationTypeDifference", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CalculationTypeExpression() As String
        Get
            Return ResourceManager.GetString("CalculationTypeExpression", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CalculationTypeMovingCalculation() As String
        Get
            Return ResourceManager.GetString("CalculationTypeMovingCalculation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CalculationTypeNone() As String
        Get
            Return ResourceManager.GetString("CalculationTypeNone", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CalculationTypePercentOfTotal() As String
        Get
            Return ResourceManager.GetString("CalculationTypePercentOfTotal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CalculationTypeRank() As String
        Get
            Return ResourceManager.GetString("CalculationTypeRank", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CalculationTypeRunningTotal() As String
        Get
            Return ResourceManager.GetString("CalculationTypeRunningTotal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardCalculationAlongCards() As String
        Get
            Return ResourceManager.GetString("CardCalculationAlongCards", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardCalculationAlongCardsAndSparklineArgument() As String
        Get
            Return ResourceManager.GetString("CardCalculationAlongCardsAndSparklineArgument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardCalculationAlongSparklineArgument() As String
        Get
            Return ResourceManager.GetString("CardCalculationAlongSparklineArgument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardCalculationAlongSparklineArgumentAndCards() As String
        Get
            Return ResourceManager.GetString("CardCalculationAlongSparklineArgumentAndCards", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardItemLegacyCardsEditRulesDescription() As String
        Get
            Return ResourceManager.GetString("CardItemLegacyCardsEditRulesDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardLayoutTemplateCenteredCaption() As String
        Get
            Return ResourceManager.GetString("CardLayoutTemplateCenteredCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardLayoutTemplateCompactCaption() As String
        Get
            Return ResourceManager.GetString("CardLayoutTemplateCompactCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardLayoutTemplateCustomCaption() As String
        Get
            Return ResourceManager.GetString("CardLayoutTemplateCustomCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardLayoutTemplateLightweightCaption() As String
        Get
            Return ResourceManager.GetString("CardLayoutTemplateLightweightCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardLayoutTemplateNoneCaption() As String
        Get
            Return ResourceManager.GetString("CardLayoutTemplateNoneCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardLayoutTemplateStretchedCaption() As String
        Get
            Return ResourceManager.GetString("CardLayoutTemplateStretchedCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardRowDataElementTypeAbsoluteVariationCaption() As String
        Get
            Return ResourceManager.GetString("CardRowDataElementTypeAbsoluteVariationCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardRowDataElementTypeActualValueCaption() As String
        Get
            Return ResourceManager.GetString("CardRowDataElementTypeActualValueCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardRowDataElementTypeCardNameCaption() As String
        Get
            Return ResourceManager.GetString("CardRowDataElementTypeCardNameCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardRowDataElementTypeDeltaIndicatorCaption() As String
        Get
            Return ResourceManager.GetString("CardRowDataElementTypeDeltaIndicatorCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardRowDataElementTypeDimensionValueCaption() As String
        Get
            Return ResourceManager.GetString("CardRowDataElementTypeDimensionValueCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardRowDataElementTypePercentOfTargetCaption() As String
        Get
            Return ResourceManager.GetString("CardRowDataElementTypePercentOfTargetCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardRowDataElementTypePercentVariationCaption() As String
        Get
            Return ResourceManager.GetString("CardRowDataElementTypePercentVariationCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardRowDataElementTypeSparklineCaption() As String
        Get
            Return ResourceManager.GetString("CardRowDataElementTypeSparklineCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardRowDataElementTypeSubtitleCaption() As String
        Get
            Return ResourceManager.GetString("CardRowDataElementTypeSubtitleCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardRowDataElementTypeTargetValueCaption() As String
        Get
            Return ResourceManager.GetString("CardRowDataElementTypeTargetValueCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardRowDataElementTypeTitleCaption() As String
        Get
            Return ResourceManager.GetString("CardRowDataElementTypeTitleCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChangeDashboardItemDataBindingConfirm() As String
        Get
            Return ResourceManager.GetString("ChangeDashboardItemDataBindingConfirm", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartBottomCenterHorizontalInsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartBottomCenterHorizontalInsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartBottomCenterHorizontalOutsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartBottomCenterHorizontalOutsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartBottomCenterVerticalInsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartBottomCenterVerticalInsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartBottomLeftHorizontalInsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartBottomLeftHorizontalInsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartBottomLeftHorizontalOutsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartBottomLeftHorizontalOutsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartBottomLeftVerticalInsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartBottomLeftVerticalInsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartBottomLeftVerticalOutsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartBottomLeftVerticalOutsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartBottomRightHorizontalInsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartBottomRightHorizontalInsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartBottomRightHorizontalOutsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartBottomRightHorizontalOutsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartBottomRightVerticalInsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartBottomRightVerticalInsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartBottomRightVerticalOutsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartBottomRightVerticalOutsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartCalculationAlongArguments() As String
        Get
            Return ResourceManager.GetString("ChartCalculationAlongArguments", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartCalculationAlongArgumentsAndSeries() As String
        Get
            Return ResourceManager.GetString("ChartCalculationAlongArgumentsAndSeries", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartCalculationAlongSeries() As String
        Get
            Return ResourceManager.GetString("ChartCalculationAlongSeries", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartCalculationAlongSeriesAndArguments() As String
        Get
            Return ResourceManager.GetString("ChartCalculationAlongSeriesAndArguments", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartCannotRenderData() As String
        Get
            Return ResourceManager.GetString("ChartCannotRenderData", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartInsideHorizontalGalleryGroupCaption() As String
        Get
            Return ResourceManager.GetString("ChartInsideHorizontalGalleryGroupCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartInsideVerticalGalleryGroupCaption() As String
        Get
            Return ResourceManager.GetString("ChartInsideVerticalGalleryGroupCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartOutsideHorizontalGalleryGroupCaption() As String
        Get
            Return ResourceManager.GetString("ChartOutsideHorizontalGalleryGroupCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartOutsideVerticalGalleryGroupCaption() As String
        Get
            Return ResourceManager.GetString("ChartOutsideVerticalGalleryGroupCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartPrimaryAxisTypeName() As String
        Get
            Return ResourceManager.GetString("ChartPrimaryAxisTypeName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartSecondaryAxisTypeName() As String
        Get
            Return ResourceManager.GetString("ChartSecondaryAxisTypeName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartTopCenterHorizontalInsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartTopCenterHorizontalInsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartTopCenterHorizontalOutsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartTopCenterHorizontalOutsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartTopCenterVerticalInsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartTopCenterVerticalInsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartTopLeftHorizontalInsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartTopLeftHorizontalInsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartTopLeftHorizontalOutsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartTopLeftHorizontalOutsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartTopLeftVerticalInsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartTopLeftVerticalInsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartTopLeftVerticalOutsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartTopLeftVerticalOutsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartTopRightHorizontalInsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartTopRightHorizontalInsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartTopRightHorizontalOutsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartTopRightHorizontalOutsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartTopRightVerticalInsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartTopRightVerticalInsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChartTopRightVerticalOutsideLegendPosition() As String
        Get
            Return ResourceManager.GetString("ChartTopRightVerticalOutsideLegendPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CheckedDataFieldsBrowserSelectAll() As String
        Get
            Return ResourceManager.GetString("CheckedDataFieldsBrowserSelectAll", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChooseExtractFieldsDescription() As String
        Get
            Return ResourceManager.GetString("ChooseExtractFieldsDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ChoroplethMapUseBindingAttribute() As String
        Get
            Return ResourceManager.GetString("ChoroplethMapUseBindingAttribute", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ClearGridColumnTotalsBarItemCaption() As String
        Get
            Return ResourceManager.GetString("ClearGridColumnTotalsBarItemCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ColorPickerPaletteColorsSectionCaption() As String
        Get
            Return ResourceManager.GetString("ColorPickerPaletteColorsSectionCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ColorSchemeGridEmptyText() As String
        Get
            Return ResourceManager.GetString("ColorSchemeGridEmptyText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandAddCalculatedFieldCaption() As String
        Get
            Return ResourceManager.GetString("CommandAddCalculatedFieldCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandAddCalculatedFieldDescription() As String
        Get
            Return ResourceManager.GetString("CommandAddCalculatedFieldDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandAddFederationQueryCaption() As String
        Get
            Return ResourceManager.GetString("CommandAddFederationQueryCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandAddFederationQueryDescription() As String
        Get
            Return ResourceManager.GetString("CommandAddFederationQueryDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandAddQueryCaption() As String
        Get
            Return ResourceManager.GetString("CommandAddQueryCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandAddQueryDescription() As String
        Get
            Return ResourceManager.GetString("CommandAddQueryDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChangeWeightedLegendTypeCaption() As String
        Get
            Return ResourceManager.GetString("CommandChangeWeightedLegendTypeCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChangeWeightedLegendTypeDescription() As String
        Get
            Return ResourceManager.GetString("CommandChangeWeightedLegendTypeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartAddPaneCaption() As String
        Get
            Return ResourceManager.GetString("CommandChartAddPaneCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartAddPaneDescription() As String
        Get
            Return ResourceManager.GetString("CommandChartAddPaneDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartDifferenceAlongArgumentsCalculation() As String
        Get
            Return ResourceManager.GetString("CommandChartDifferenceAlongArgumentsCalculation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartDifferenceAlongSeriesCalculation() As String
        Get
            Return ResourceManager.GetString("CommandChartDifferenceAlongSeriesCalculation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartLegendPositionCaption() As String
        Get
            Return ResourceManager.GetString("CommandChartLegendPositionCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartLegendPositionDescription() As String
        Get
            Return ResourceManager.GetString("CommandChartLegendPositionDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartPercentageDifferenceAlongArgumentsCalculation() As String
        Get
            Return ResourceManager.GetString("CommandChartPercentageDifferenceAlongArgumentsCalculation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartPercentageDifferenceAlongSeriesCalculation() As String
        Get
            Return ResourceManager.GetString("CommandChartPercentageDifferenceAlongSeriesCalculation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartPercentOfArgumentTotalCalculation() As String
        Get
            Return ResourceManager.GetString("CommandChartPercentOfArgumentTotalCalculation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartPercentOfGrandTotalCalculation() As String
        Get
            Return ResourceManager.GetString("CommandChartPercentOfGrandTotalCalculation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartPercentOfSeriesTotalCalculation() As String
        Get
            Return ResourceManager.GetString("CommandChartPercentOfSeriesTotalCalculation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartRankAlongArgumentsCalculation() As String
        Get
            Return ResourceManager.GetString("CommandChartRankAlongArgumentsCalculation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartRankAlongPointsCalculation() As String
        Get
            Return ResourceManager.GetString("CommandChartRankAlongPointsCalculation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartRankAlongSeriesCalculation() As String
        Get
            Return ResourceManager.GetString("CommandChartRankAlongSeriesCalculation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartRemovePaneCaption() As String
        Get
            Return ResourceManager.GetString("CommandChartRemovePaneCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartRotateCaption() As String
        Get
            Return ResourceManager.GetString("CommandChartRotateCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartRotateDescription() As String
        Get
            Return ResourceManager.GetString("CommandChartRotateDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartRunningSummaryAlongArgumentsCalculation() As String
        Get
            Return ResourceManager.GetString("CommandChartRunningSummaryAlongArgumentsCalculation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartRunningSummaryAlongSeriesCalculation() As String
        Get
            Return ResourceManager.GetString("CommandChartRunningSummaryAlongSeriesCalculation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartSeriesTypeCaption() As String
        Get
            Return ResourceManager.GetString("CommandChartSeriesTypeCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartSeriesTypeDescription() As String
        Get
            Return ResourceManager.GetString("CommandChartSeriesTypeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartShowLegendCaption() As String
        Get
            Return ResourceManager.GetString("CommandChartShowLegendCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartShowLegendDescription() As String
        Get
            Return ResourceManager.GetString("CommandChartShowLegendDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartXAxisSettingsCaption() As String
        Get
            Return ResourceManager.GetString("CommandChartXAxisSettingsCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartXAxisSettingsDescription() As String
        Get
            Return ResourceManager.GetString("CommandChartXAxisSettingsDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartYAxisSettingsCaption() As String
        Get
            Return ResourceManager.GetString("CommandChartYAxisSettingsCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChartYAxisSettingsDescription() As String
        Get
            Return ResourceManager.GetString("CommandChartYAxisSettingsDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChoroplethMapShapeLabelsAttributeCaption() As String
        Get
            Return ResourceManager.GetString("CommandChoroplethMapShapeLabelsAttributeCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandChoroplethMapShapeLabelsAttributeDescription() As String
        Get
            Return ResourceManager.GetString("CommandChoroplethMapShapeLabelsAttributeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandClearDataSourceFilterCaption() As String
        Get
            Return ResourceManager.GetString("CommandClearDataSourceFilterCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandClearDataSourceFilterDescription() As String
        Get
            Return ResourceManager.GetString("CommandClearDataSourceFilterDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandClearFilterCaption() As String
        Get
            Return ResourceManager.GetString("CommandClearFilterCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandClearFilterDescription() As String
        Get
            Return ResourceManager.GetString("CommandClearFilterDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandClearMasterFilter() As String
        Get
            Return ResourceManager.GetString("CommandClearMasterFilter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandClearMeasureFilterCaption() As String
        Get
            Return ResourceManager.GetString("CommandClearMeasureFilterCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandClearSelection() As String
        Get
            Return ResourceManager.GetString("CommandClearSelection", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandComboBoxCheckedTypeCaption() As String
        Get
            Return ResourceManager.GetString("CommandComboBoxCheckedTypeCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandComboBoxCheckedTypeDescription() As String
        Get
            Return ResourceManager.GetString("CommandComboBoxCheckedTypeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandComboBoxStandardTypeCaption() As String
        Get
            Return ResourceManager.GetString("CommandComboBoxStandardTypeCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandComboBoxStandardTypeDescription() As String
        Get
            Return ResourceManager.GetString("CommandComboBoxStandardTypeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandContentArrangeInColumnsCaption() As String
        Get
            Return ResourceManager.GetString("CommandContentArrangeInColumnsCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandContentArrangeInColumnsDescription() As String
        Get
            Return ResourceManager.GetString("CommandContentArrangeInColumnsDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandContentArrangeInRowsCaption() As String
        Get
            Return ResourceManager.GetString("CommandContentArrangeInRowsCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandContentArrangeInRowsDescription() As String
        Get
            Return ResourceManager.GetString("CommandContentArrangeInRowsDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandContentArrangementCountCaption() As String
        Get
            Return ResourceManager.GetString("CommandContentArrangementCountCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandContentArrangementCountDescription() As String
        Get
            Return ResourceManager.GetString("CommandContentArrangementCountDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandContentAutoArrangeCaption() As String
        Get
            Return ResourceManager.GetString("CommandContentAutoArrangeCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandContentAutoArrangeDescription() As String
        Get
            Return ResourceManager.GetString("CommandContentAutoArrangeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertDashboardItemTypeCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertDashboardItemTypeCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertDashboardItemTypeDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertDashboardItemTypeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToBoundImageCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToBoundImageCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToBoundImageDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToBoundImageDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToBubbleMapCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToBubbleMapCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToBubbleMapDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToBubbleMapDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToCardCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToCardCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToCardDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToCardDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToChartCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToChartCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToChartDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToChoroplethMapCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToChoroplethMapCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToChoroplethMapDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToChoroplethMapDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToComboBoxCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToComboBoxCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToComboBoxDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToComboBoxDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToCustomItemDefaultCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToCustomItemDefaultCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToCustomItemDefaultDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToCustomItemDefaultDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToDateFilterCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToDateFilterCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToDateFilterDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToDateFilterDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToFilterElementsBaseCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToFilterElementsBaseCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToFilterElementsBaseDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToFilterElementsBaseDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToGaugeCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToGaugeCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToGaugeDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToGaugeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToGeoPointMapBaseCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToGeoPointMapBaseCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToGeoPointMapBaseDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToGeoPointMapBaseDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToGeoPointMapCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToGeoPointMapCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToGeoPointMapDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToGeoPointMapDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToGridCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToGridCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToGridDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToGridDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToListBoxCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToListBoxCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToListBoxDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToListBoxDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToPieCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToPieCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToPieDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToPieDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToPieMapCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToPieMapCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToPieMapDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToPieMapDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToPivotCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToPivotCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToPivotDescription() As String
        Get
            Return ResourceManager.GetString("CommandConvertToPivotDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CommandConvertToRangeFilterCaption() As String
        Get
            Return ResourceManager.GetString("CommandConvertToRangeFilterCaption", resourceCulture)
        End Get
    End Property
    
End Class
