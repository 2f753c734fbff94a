Partial Public Class XtraCharts

    Public Shared ReadOnly Property TrnLegendPointOptionsReset() As String
        Get
            Return ResourceManager.GetString("TrnLegendPointOptionsReset", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TrnLegendsChanged() As String
        Get
            Return ResourceManager.GetString("TrnLegendsChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TrnLoadLayout() As String
        Get
            Return ResourceManager.GetString("TrnLoadLayout", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TrnPalettesChanged() As String
        Get
            Return ResourceManager.GetString("TrnPalettesChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TrnPaneDeleted() As String
        Get
            Return ResourceManager.GetString("TrnPaneDeleted", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TrnSankeyLoadLayout() As String
        Get
            Return ResourceManager.GetString("TrnSankeyLoadLayout", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TrnScaleBreaksChanged() As String
        Get
            Return ResourceManager.GetString("TrnScaleBreaksChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TrnSecondaryAxesXChanged() As String
        Get
            Return ResourceManager.GetString("TrnSecondaryAxesXChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TrnSecondaryAxesYChanged() As String
        Get
            Return ResourceManager.GetString("TrnSecondaryAxesYChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TrnSecondaryAxisXDeleted() As String
        Get
            Return ResourceManager.GetString("TrnSecondaryAxisXDeleted", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TrnSecondaryAxisYDeleted() As String
        Get
            Return ResourceManager.GetString("TrnSecondaryAxisYDeleted", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TrnSeriesChanged() As String
        Get
            Return ResourceManager.GetString("TrnSeriesChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TrnSeriesDeleted() As String
        Get
            Return ResourceManager.GetString("TrnSeriesDeleted", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TrnSeriesTitleChanged() As String
        Get
            Return ResourceManager.GetString("TrnSeriesTitleChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TrnSeriesTitleDeleted() As String
        Get
            Return ResourceManager.GetString("TrnSeriesTitleDeleted", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TrnStripsChanged() As String
        Get
            Return ResourceManager.GetString("TrnStripsChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TrnSummaryFunctionChanged() As String
        Get
            Return ResourceManager.GetString("TrnSummaryFunctionChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TrnViewTypeChanged() As String
        Get
            Return ResourceManager.GetString("TrnViewTypeChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TrnXYDiagramPanesChanged() As String
        Get
            Return ResourceManager.GetString("TrnXYDiagramPanesChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UnderflowSymbolPatternDescription() As String
        Get
            Return ResourceManager.GetString("UnderflowSymbolPatternDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UnknownPatternPlaceholder() As String
        Get
            Return ResourceManager.GetString("UnknownPatternPlaceholder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Value1PatternDescription() As String
        Get
            Return ResourceManager.GetString("Value1PatternDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Value2PatternDescription() As String
        Get
            Return ResourceManager.GetString("Value2PatternDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ValueDurationDaysPatternDescription() As String
        Get
            Return ResourceManager.GetString("ValueDurationDaysPatternDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ValueDurationHoursPatternDescription() As String
        Get
            Return ResourceManager.GetString("ValueDurationHoursPatternDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ValueDurationMillisecondsPatternDescription() As String
        Get
            Return ResourceManager.GetString("ValueDurationMillisecondsPatternDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ValueDurationMinutesPatternDescription() As String
        Get
            Return ResourceManager.GetString("ValueDurationMinutesPatternDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ValueDurationPatternDescription() As String
        Get
            Return ResourceManager.GetString("ValueDurationPatternDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ValueDurationSecondsPatternDescription() As String
        Get
            Return ResourceManager.GetString("ValueDurationSecondsPatternDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ValueMember() As String
        Get
            Return ResourceManager.GetString("ValueMember", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ValuePatternDescription() As String
        Get
            Return ResourceManager.GetString("ValuePatternDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbAbout() As String
        Get
            Return ResourceManager.GetString("VerbAbout", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbAboutDescription() As String
        Get
            Return ResourceManager.GetString("VerbAboutDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbAllBars() As String
        Get
            Return ResourceManager.GetString("VerbAllBars", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbAllBarsDescription() As String
        Get
            Return ResourceManager.GetString("VerbAllBarsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbAnnotations() As String
        Get
            Return ResourceManager.GetString("VerbAnnotations", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbAnnotationsDescription() As String
        Get
            Return ResourceManager.GetString("VerbAnnotationsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbBarManager() As String
        Get
            Return ResourceManager.GetString("VerbBarManager", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbBarManagerDescription() As String
        Get
            Return ResourceManager.GetString("VerbBarManagerDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbClearDataSource() As String
        Get
            Return ResourceManager.GetString("VerbClearDataSource", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbClearDataSourceDescription() As String
        Get
            Return ResourceManager.GetString("VerbClearDataSourceDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbCommonBars() As String
        Get
            Return ResourceManager.GetString("VerbCommonBars", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbCommonBarsDescription() As String
        Get
            Return ResourceManager.GetString("VerbCommonBarsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbDataSnapshot() As String
        Get
            Return ResourceManager.GetString("VerbDataSnapshot", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbDataSnapshotDescription() As String
        Get
            Return ResourceManager.GetString("VerbDataSnapshotDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbDesigner() As String
        Get
            Return ResourceManager.GetString("VerbDesigner", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbDesignerDescription() As String
        Get
            Return ResourceManager.GetString("VerbDesignerDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbEditPalettes() As String
        Get
            Return ResourceManager.GetString("VerbEditPalettes", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbEditPalettesDescription() As String
        Get
            Return ResourceManager.GetString("VerbEditPalettesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbFinancialBars() As String
        Get
            Return ResourceManager.GetString("VerbFinancialBars", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbFinancialBarsDescription() As String
        Get
            Return ResourceManager.GetString("VerbFinancialBarsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbLoadLayout() As String
        Get
            Return ResourceManager.GetString("VerbLoadLayout", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbLoadLayoutDescription() As String
        Get
            Return ResourceManager.GetString("VerbLoadLayoutDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbPopulate() As String
        Get
            Return ResourceManager.GetString("VerbPopulate", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbPopulateDescription() As String
        Get
            Return ResourceManager.GetString("VerbPopulateDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbResetLegendPointOptions() As String
        Get
            Return ResourceManager.GetString("VerbResetLegendPointOptions", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbResetLegendPointOptionsDescription() As String
        Get
            Return ResourceManager.GetString("VerbResetLegendPointOptionsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbRibbon() As String
        Get
            Return ResourceManager.GetString("VerbRibbon", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbRibbonDescription() As String
        Get
            Return ResourceManager.GetString("VerbRibbonDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbSankeyLoadLayoutDescription() As String
        Get
            Return ResourceManager.GetString("VerbSankeyLoadLayoutDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbSankeyPopulateDescription() As String
        Get
            Return ResourceManager.GetString("VerbSankeyPopulateDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbSankeySaveLayoutDescription() As String
        Get
            Return ResourceManager.GetString("VerbSankeySaveLayoutDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbSaveLayout() As String
        Get
            Return ResourceManager.GetString("VerbSaveLayout", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbSaveLayoutDescription() As String
        Get
            Return ResourceManager.GetString("VerbSaveLayoutDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbSeries() As String
        Get
            Return ResourceManager.GetString("VerbSeries", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbSeriesDescription() As String
        Get
            Return ResourceManager.GetString("VerbSeriesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbWizard() As String
        Get
            Return ResourceManager.GetString("VerbWizard", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VerbWizardDescription() As String
        Get
            Return ResourceManager.GetString("VerbWizardDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property VisibilityInPanes() As String
        Get
            Return ResourceManager.GetString("VisibilityInPanes", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WeightMember() As String
        Get
            Return ResourceManager.GetString("WeightMember", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WeightPatternDescription() As String
        Get
            Return ResourceManager.GetString("WeightPatternDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAggregateFunctionAverage() As String
        Get
            Return ResourceManager.GetString("WizAggregateFunctionAverage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAggregateFunctionCount() As String
        Get
            Return ResourceManager.GetString("WizAggregateFunctionCount", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAggregateFunctionCustom() As String
        Get
            Return ResourceManager.GetString("WizAggregateFunctionCustom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAggregateFunctionDefault() As String
        Get
            Return ResourceManager.GetString("WizAggregateFunctionDefault", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAggregateFunctionFinancial() As String
        Get
            Return ResourceManager.GetString("WizAggregateFunctionFinancial", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAggregateFunctionMaximum() As String
        Get
            Return ResourceManager.GetString("WizAggregateFunctionMaximum", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAggregateFunctionMinimum() As String
        Get
            Return ResourceManager.GetString("WizAggregateFunctionMinimum", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAggregateFunctionNone() As String
        Get
            Return ResourceManager.GetString("WizAggregateFunctionNone", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAggregateFunctionSum() As String
        Get
            Return ResourceManager.GetString("WizAggregateFunctionSum", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAnchorPointChart() As String
        Get
            Return ResourceManager.GetString("WizAnchorPointChart", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAnchorPointPane() As String
        Get
            Return ResourceManager.GetString("WizAnchorPointPane", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAnchorPointSeriesPoint() As String
        Get
            Return ResourceManager.GetString("WizAnchorPointSeriesPoint", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAnnotationConnectorStyleArrow() As String
        Get
            Return ResourceManager.GetString("WizAnnotationConnectorStyleArrow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAnnotationConnectorStyleLine() As String
        Get
            Return ResourceManager.GetString("WizAnnotationConnectorStyleLine", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAnnotationConnectorStyleNone() As String
        Get
            Return ResourceManager.GetString("WizAnnotationConnectorStyleNone", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAnnotationConnectorStyleNotchedArrow() As String
        Get
            Return ResourceManager.GetString("WizAnnotationConnectorStyleNotchedArrow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAnnotationConnectorStyleTail() As String
        Get
            Return ResourceManager.GetString("WizAnnotationConnectorStyleTail", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAnnotationsPageDescription() As String
        Get
            Return ResourceManager.GetString("WizAnnotationsPageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAnnotationsPageName() As String
        Get
            Return ResourceManager.GetString("WizAnnotationsPageName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAppearancePageDescription() As String
        Get
            Return ResourceManager.GetString("WizAppearancePageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAppearancePageName() As String
        Get
            Return ResourceManager.GetString("WizAppearancePageName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAutoCreatedSeries() As String
        Get
            Return ResourceManager.GetString("WizAutoCreatedSeries", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAxesAlignmentCenter() As String
        Get
            Return ResourceManager.GetString("WizAxesAlignmentCenter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAxesAlignmentFar() As String
        Get
            Return ResourceManager.GetString("WizAxesAlignmentFar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAxesAlignmentNear() As String
        Get
            Return ResourceManager.GetString("WizAxesAlignmentNear", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAxesAlignmentZero() As String
        Get
            Return ResourceManager.GetString("WizAxesAlignmentZero", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAxesPageDescription() As String
        Get
            Return ResourceManager.GetString("WizAxesPageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAxesPageName() As String
        Get
            Return ResourceManager.GetString("WizAxesPageName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAxisLabelResolveOverlappingModeHideOverlapping() As String
        Get
            Return ResourceManager.GetString("WizAxisLabelResolveOverlappingModeHideOverlapping", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizAxisLabelResolveOverlappingModeNone() As String
        Get
            Return ResourceManager.GetString("WizAxisLabelResolveOverlappingModeNone", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizBackImageFileNameFilter() As String
        Get
            Return ResourceManager.GetString("WizBackImageFileNameFilter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizBar3DModelBox() As String
        Get
            Return ResourceManager.GetString("WizBar3DModelBox", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizBar3DModelCone() As String
        Get
            Return ResourceManager.GetString("WizBar3DModelCone", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizBar3DModelCylinder() As String
        Get
            Return ResourceManager.GetString("WizBar3DModelCylinder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizBar3DModelPyramid() As String
        Get
            Return ResourceManager.GetString("WizBar3DModelPyramid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizBarSeriesLabelPositionAuto() As String
        Get
            Return ResourceManager.GetString("WizBarSeriesLabelPositionAuto", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizBarSeriesLabelPositionBottomInside() As String
        Get
            Return ResourceManager.GetString("WizBarSeriesLabelPositionBottomInside", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizBarSeriesLabelPositionCenter() As String
        Get
            Return ResourceManager.GetString("WizBarSeriesLabelPositionCenter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizBarSeriesLabelPositionTop() As String
        Get
            Return ResourceManager.GetString("WizBarSeriesLabelPositionTop", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizBarSeriesLabelPositionTopInside() As String
        Get
            Return ResourceManager.GetString("WizBarSeriesLabelPositionTopInside", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizBubbleLabelPositionCenter() As String
        Get
            Return ResourceManager.GetString("WizBubbleLabelPositionCenter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizBubbleLabelPositionOutside() As String
        Get
            Return ResourceManager.GetString("WizBubbleLabelPositionOutside", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizBubbleLabelValueToDisplayValue() As String
        Get
            Return ResourceManager.GetString("WizBubbleLabelValueToDisplayValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizBubbleLabelValueToDisplayValueAndWeight() As String
        Get
            Return ResourceManager.GetString("WizBubbleLabelValueToDisplayValueAndWeight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizBubbleLabelValueToDisplayWeight() As String
        Get
            Return ResourceManager.GetString("WizBubbleLabelValueToDisplayWeight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizChartImageSizeModeAutoSize() As String
        Get
            Return ResourceManager.GetString("WizChartImageSizeModeAutoSize", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizChartImageSizeModeStretch() As String
        Get
            Return ResourceManager.GetString("WizChartImageSizeModeStretch", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizChartImageSizeModeTile() As String
        Get
            Return ResourceManager.GetString("WizChartImageSizeModeTile", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizChartImageSizeModeZoom() As String
        Get
            Return ResourceManager.GetString("WizChartImageSizeModeZoom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizChartPageDescription() As String
        Get
            Return ResourceManager.GetString("WizChartPageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizChartPageName() As String
        Get
            Return ResourceManager.GetString("WizChartPageName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizChartTitlesPageDescription() As String
        Get
            Return ResourceManager.GetString("WizChartTitlesPageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizChartTitlesPageName() As String
        Get
            Return ResourceManager.GetString("WizChartTitlesPageName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizChartTypePageDescription() As String
        Get
            Return ResourceManager.GetString("WizChartTypePageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizChartTypePageName() As String
        Get
            Return ResourceManager.GetString("WizChartTypePageName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizConstructionGroupName() As String
        Get
            Return ResourceManager.GetString("WizConstructionGroupName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDataFiltersDisabled() As String
        Get
            Return ResourceManager.GetString("WizDataFiltersDisabled", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDataFiltersEntered() As String
        Get
            Return ResourceManager.GetString("WizDataFiltersEntered", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDataMemberNoneString() As String
        Get
            Return ResourceManager.GetString("WizDataMemberNoneString", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDataPageDescription() As String
        Get
            Return ResourceManager.GetString("WizDataPageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDataPageName() As String
        Get
            Return ResourceManager.GetString("WizDataPageName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDateTimeGridAlignmentAuto() As String
        Get
            Return ResourceManager.GetString("WizDateTimeGridAlignmentAuto", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDateTimeMeasureUnitDay() As String
        Get
            Return ResourceManager.GetString("WizDateTimeMeasureUnitDay", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDateTimeMeasureUnitHour() As String
        Get
            Return ResourceManager.GetString("WizDateTimeMeasureUnitHour", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDateTimeMeasureUnitMillisecond() As String
        Get
            Return ResourceManager.GetString("WizDateTimeMeasureUnitMillisecond", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDateTimeMeasureUnitMinute() As String
        Get
            Return ResourceManager.GetString("WizDateTimeMeasureUnitMinute", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDateTimeMeasureUnitMonth() As String
        Get
            Return ResourceManager.GetString("WizDateTimeMeasureUnitMonth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDateTimeMeasureUnitQuarter() As String
        Get
            Return ResourceManager.GetString("WizDateTimeMeasureUnitQuarter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDateTimeMeasureUnitSecond() As String
        Get
            Return ResourceManager.GetString("WizDateTimeMeasureUnitSecond", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDateTimeMeasureUnitWeek() As String
        Get
            Return ResourceManager.GetString("WizDateTimeMeasureUnitWeek", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDateTimeMeasureUnitYear() As String
        Get
            Return ResourceManager.GetString("WizDateTimeMeasureUnitYear", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDateTimeScaleModeAutomaticAverage() As String
        Get
            Return ResourceManager.GetString("WizDateTimeScaleModeAutomaticAverage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDateTimeScaleModeAutomaticIntegral() As String
        Get
            Return ResourceManager.GetString("WizDateTimeScaleModeAutomaticIntegral", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDateTimeScaleModeManual() As String
        Get
            Return ResourceManager.GetString("WizDateTimeScaleModeManual", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDiagramPageDescription() As String
        Get
            Return ResourceManager.GetString("WizDiagramPageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDiagramPageName() As String
        Get
            Return ResourceManager.GetString("WizDiagramPageName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDockCornerLeftBottom() As String
        Get
            Return ResourceManager.GetString("WizDockCornerLeftBottom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDockCornerLeftTop() As String
        Get
            Return ResourceManager.GetString("WizDockCornerLeftTop", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDockCornerRightBottom() As String
        Get
            Return ResourceManager.GetString("WizDockCornerRightBottom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizDockCornerRightTop() As String
        Get
            Return ResourceManager.GetString("WizDockCornerRightTop", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizEnableScrollingFalse() As String
        Get
            Return ResourceManager.GetString("WizEnableScrollingFalse", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizEnableScrollingTrue() As String
        Get
            Return ResourceManager.GetString("WizEnableScrollingTrue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizEnableZoomingFalse() As String
        Get
            Return ResourceManager.GetString("WizEnableZoomingFalse", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizEnableZoomingTrue() As String
        Get
            Return ResourceManager.GetString("WizEnableZoomingTrue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizErrorMessageTitle() As String
        Get
            Return ResourceManager.GetString("WizErrorMessageTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizFormTitle() As String
        Get
            Return ResourceManager.GetString("WizFormTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizFunnelSeriesLabelPositionCenter() As String
        Get
            Return ResourceManager.GetString("WizFunnelSeriesLabelPositionCenter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizFunnelSeriesLabelPositionLeft() As String
        Get
            Return ResourceManager.GetString("WizFunnelSeriesLabelPositionLeft", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizFunnelSeriesLabelPositionLeftColumn() As String
        Get
            Return ResourceManager.GetString("WizFunnelSeriesLabelPositionLeftColumn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizFunnelSeriesLabelPositionRight() As String
        Get
            Return ResourceManager.GetString("WizFunnelSeriesLabelPositionRight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizFunnelSeriesLabelPositionRightColumn() As String
        Get
            Return ResourceManager.GetString("WizFunnelSeriesLabelPositionRightColumn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizGradientBottomLeftToTopRight() As String
        Get
            Return ResourceManager.GetString("WizGradientBottomLeftToTopRight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizGradientBottomRightToTopLeft() As String
        Get
            Return ResourceManager.GetString("WizGradientBottomRightToTopLeft", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizGradientBottomToTop() As String
        Get
            Return ResourceManager.GetString("WizGradientBottomToTop", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizGradientFromCenter() As String
        Get
            Return ResourceManager.GetString("WizGradientFromCenter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizGradientFromCenterHorizontal() As String
        Get
            Return ResourceManager.GetString("WizGradientFromCenterHorizontal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizGradientFromCenterVertical() As String
        Get
            Return ResourceManager.GetString("WizGradientFromCenterVertical", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizGradientLeftToRight() As String
        Get
            Return ResourceManager.GetString("WizGradientLeftToRight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizGradientRightToLeft() As String
        Get
            Return ResourceManager.GetString("WizGradientRightToLeft", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizGradientToCenter() As String
        Get
            Return ResourceManager.GetString("WizGradientToCenter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizGradientToCenterHorizontal() As String
        Get
            Return ResourceManager.GetString("WizGradientToCenterHorizontal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizGradientToCenterVertical() As String
        Get
            Return ResourceManager.GetString("WizGradientToCenterVertical", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizGradientTopLeftToBottomRight() As String
        Get
            Return ResourceManager.GetString("WizGradientTopLeftToBottomRight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizGradientTopRightToBottomLeft() As String
        Get
            Return ResourceManager.GetString("WizGradientTopRightToBottomLeft", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizGradientTopToBottom() As String
        Get
            Return ResourceManager.GetString("WizGradientTopToBottom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchBackwardDiagonal() As String
        Get
            Return ResourceManager.GetString("WizHatchBackwardDiagonal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchCross() As String
        Get
            Return ResourceManager.GetString("WizHatchCross", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchDarkDownwardDiagonal() As String
        Get
            Return ResourceManager.GetString("WizHatchDarkDownwardDiagonal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchDarkHorizontal() As String
        Get
            Return ResourceManager.GetString("WizHatchDarkHorizontal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchDarkUpwardDiagonal() As String
        Get
            Return ResourceManager.GetString("WizHatchDarkUpwardDiagonal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchDarkVertical() As String
        Get
            Return ResourceManager.GetString("WizHatchDarkVertical", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchDashedDownwardDiagonal() As String
        Get
            Return ResourceManager.GetString("WizHatchDashedDownwardDiagonal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchDashedHorizontal() As String
        Get
            Return ResourceManager.GetString("WizHatchDashedHorizontal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchDashedUpwardDiagonal() As String
        Get
            Return ResourceManager.GetString("WizHatchDashedUpwardDiagonal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchDashedVertical() As String
        Get
            Return ResourceManager.GetString("WizHatchDashedVertical", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchDiagonalBrick() As String
        Get
            Return ResourceManager.GetString("WizHatchDiagonalBrick", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchDiagonalCross() As String
        Get
            Return ResourceManager.GetString("WizHatchDiagonalCross", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchDivot() As String
        Get
            Return ResourceManager.GetString("WizHatchDivot", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchDottedDiamond() As String
        Get
            Return ResourceManager.GetString("WizHatchDottedDiamond", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchDottedGrid() As String
        Get
            Return ResourceManager.GetString("WizHatchDottedGrid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchForwardDiagonal() As String
        Get
            Return ResourceManager.GetString("WizHatchForwardDiagonal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchHorizontal() As String
        Get
            Return ResourceManager.GetString("WizHatchHorizontal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchHorizontalBrick() As String
        Get
            Return ResourceManager.GetString("WizHatchHorizontalBrick", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchLargeCheckerBoard() As String
        Get
            Return ResourceManager.GetString("WizHatchLargeCheckerBoard", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchLargeConfetti() As String
        Get
            Return ResourceManager.GetString("WizHatchLargeConfetti", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchLargeGrid() As String
        Get
            Return ResourceManager.GetString("WizHatchLargeGrid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchLightDownwardDiagonal() As String
        Get
            Return ResourceManager.GetString("WizHatchLightDownwardDiagonal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchLightHorizontal() As String
        Get
            Return ResourceManager.GetString("WizHatchLightHorizontal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchLightUpwardDiagonal() As String
        Get
            Return ResourceManager.GetString("WizHatchLightUpwardDiagonal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchLightVertical() As String
        Get
            Return ResourceManager.GetString("WizHatchLightVertical", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchMax() As String
        Get
            Return ResourceManager.GetString("WizHatchMax", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchMin() As String
        Get
            Return ResourceManager.GetString("WizHatchMin", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchNarrowHorizontal() As String
        Get
            Return ResourceManager.GetString("WizHatchNarrowHorizontal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchNarrowVertical() As String
        Get
            Return ResourceManager.GetString("WizHatchNarrowVertical", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchOutlinedDiamond() As String
        Get
            Return ResourceManager.GetString("WizHatchOutlinedDiamond", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizHatchPercent05() As String
        Get
            Return ResourceManager.GetString("WizHatchPercent05", resourceCulture)
        End Get
    End Property

End Class
