Option Strict On
Option Explicit On

Partial Public Class XtraCharts

    Public Shared ReadOnly Property DefaultSeriesPointFilterName() As String
        Get
            Return ResourceManager.GetString("DefaultSeriesPointFilterName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultSmallChartText() As String
        Get
            Return ResourceManager.GetString("DefaultSmallChartText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultWizardPageLabel() As String
        Get
            Return ResourceManager.GetString("DefaultWizardPageLabel", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DesignTimeDrillDownLevel1() As String
        Get
            Return ResourceManager.GetString("DesignTimeDrillDownLevel1", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DesignTimeDrillDownLevel2() As String
        Get
            Return ResourceManager.GetString("DesignTimeDrillDownLevel2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property EmptySankeyDefaultText() As String
        Get
            Return ResourceManager.GetString("EmptySankeyDefaultText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ErrorTitle() As String
        Get
            Return ResourceManager.GetString("ErrorTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ExactWorkdays() As String
        Get
            Return ResourceManager.GetString("ExactWorkdays", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ExplodedPointsDialogExplodedColumn() As String
        Get
            Return ResourceManager.GetString("ExplodedPointsDialogExplodedColumn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FibonacciArcs() As String
        Get
            Return ResourceManager.GetString("FibonacciArcs", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FibonacciFans() As String
        Get
            Return ResourceManager.GetString("FibonacciFans", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FibonacciRetracement() As String
        Get
            Return ResourceManager.GetString("FibonacciRetracement", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FontFormat() As String
        Get
            Return ResourceManager.GetString("FontFormat", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FunctionArgumentName() As String
        Get
            Return ResourceManager.GetString("FunctionArgumentName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FunctionNameAverage() As String
        Get
            Return ResourceManager.GetString("FunctionNameAverage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FunctionNameCount() As String
        Get
            Return ResourceManager.GetString("FunctionNameCount", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FunctionNameMax() As String
        Get
            Return ResourceManager.GetString("FunctionNameMax", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FunctionNameMin() As String
        Get
            Return ResourceManager.GetString("FunctionNameMin", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FunctionNameSum() As String
        Get
            Return ResourceManager.GetString("FunctionNameSum", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property HighValueMember() As String
        Get
            Return ResourceManager.GetString("HighValueMember", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property HighValuePatternDescription() As String
        Get
            Return ResourceManager.GetString("HighValuePatternDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Holiday() As String
        Get
            Return ResourceManager.GetString("Holiday", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Holidays() As String
        Get
            Return ResourceManager.GetString("Holidays", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property HolidaysImportFilter() As String
        Get
            Return ResourceManager.GetString("HolidaysImportFilter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ImageAnnotation() As String
        Get
            Return ResourceManager.GetString("ImageAnnotation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ImageAnnotationPrefix() As String
        Get
            Return ResourceManager.GetString("ImageAnnotationPrefix", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IncompatibleSeriesHeader() As String
        Get
            Return ResourceManager.GetString("IncompatibleSeriesHeader", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IncompatibleSeriesMessage() As String
        Get
            Return ResourceManager.GetString("IncompatibleSeriesMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IncompatibleSeriesView() As String
        Get
            Return ResourceManager.GetString("IncompatibleSeriesView", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IncorrectDiagramTypeToolTipText() As String
        Get
            Return ResourceManager.GetString("IncorrectDiagramTypeToolTipText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IncorrectSeriesCollectionToolTipText() As String
        Get
            Return ResourceManager.GetString("IncorrectSeriesCollectionToolTipText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndAverageTrueRange() As String
        Get
            Return ResourceManager.GetString("IndAverageTrueRange", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndBollingerBands() As String
        Get
            Return ResourceManager.GetString("IndBollingerBands", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndChaikinsVolatility() As String
        Get
            Return ResourceManager.GetString("IndChaikinsVolatility", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndCommodityChannelIndex() As String
        Get
            Return ResourceManager.GetString("IndCommodityChannelIndex", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndDataSourceBasedErrorBars() As String
        Get
            Return ResourceManager.GetString("IndDataSourceBasedErrorBars", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndDetrendedPriceOscillator() As String
        Get
            Return ResourceManager.GetString("IndDetrendedPriceOscillator", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndEaseOfMovement() As String
        Get
            Return ResourceManager.GetString("IndEaseOfMovement", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndErrorBars() As String
        Get
            Return ResourceManager.GetString("IndErrorBars", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndExponentialMovingAverage() As String
        Get
            Return ResourceManager.GetString("IndExponentialMovingAverage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndFibonacciIndicator() As String
        Get
            Return ResourceManager.GetString("IndFibonacciIndicator", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndFixedValueErrorBars() As String
        Get
            Return ResourceManager.GetString("IndFixedValueErrorBars", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndMassIndex() As String
        Get
            Return ResourceManager.GetString("IndMassIndex", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndMedianPrice() As String
        Get
            Return ResourceManager.GetString("IndMedianPrice", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndMovingAverageConvergenceDivergence() As String
        Get
            Return ResourceManager.GetString("IndMovingAverageConvergenceDivergence", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndPercentageErrorBars() As String
        Get
            Return ResourceManager.GetString("IndPercentageErrorBars", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndRateOfChange() As String
        Get
            Return ResourceManager.GetString("IndRateOfChange", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndRegressionLine() As String
        Get
            Return ResourceManager.GetString("IndRegressionLine", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndRelativeStrengthIndex() As String
        Get
            Return ResourceManager.GetString("IndRelativeStrengthIndex", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndSimpleMovingAverage() As String
        Get
            Return ResourceManager.GetString("IndSimpleMovingAverage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndStandardDeviation() As String
        Get
            Return ResourceManager.GetString("IndStandardDeviation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndStandardDeviationErrorBars() As String
        Get
            Return ResourceManager.GetString("IndStandardDeviationErrorBars", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndStandardErrorBars() As String
        Get
            Return ResourceManager.GetString("IndStandardErrorBars", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndTrendLine() As String
        Get
            Return ResourceManager.GetString("IndTrendLine", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndTriangularMovingAverage() As String
        Get
            Return ResourceManager.GetString("IndTriangularMovingAverage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndTripleExponentialMovingAverageTema() As String
        Get
            Return ResourceManager.GetString("IndTripleExponentialMovingAverageTema", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndTripleExponentialMovingAverageTrix() As String
        Get
            Return ResourceManager.GetString("IndTripleExponentialMovingAverageTrix", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndTypicalPrice() As String
        Get
            Return ResourceManager.GetString("IndTypicalPrice", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndWeightedClose() As String
        Get
            Return ResourceManager.GetString("IndWeightedClose", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndWeightedMovingAverage() As String
        Get
            Return ResourceManager.GetString("IndWeightedMovingAverage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IndWilliamsR() As String
        Get
            Return ResourceManager.GetString("IndWilliamsR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IntervalArgumentMaxPatternDescription() As String
        Get
            Return ResourceManager.GetString("IntervalArgumentMaxPatternDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IntervalArgumentMinPatternDescription() As String
        Get
            Return ResourceManager.GetString("IntervalArgumentMinPatternDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InvalidRangeControlText() As String
        Get
            Return ResourceManager.GetString("InvalidRangeControlText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InvisibleSeriesView() As String
        Get
            Return ResourceManager.GetString("InvisibleSeriesView", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IOCaption() As String
        Get
            Return ResourceManager.GetString("IOCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IODeleteAxis() As String
        Get
            Return ResourceManager.GetString("IODeleteAxis", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IODeleteDefaultPane() As String
        Get
            Return ResourceManager.GetString("IODeleteDefaultPane", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LegendDefaultTitle() As String
        Get
            Return ResourceManager.GetString("LegendDefaultTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LegendEmptyText() As String
        Get
            Return ResourceManager.GetString("LegendEmptyText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LegendPrefix() As String
        Get
            Return ResourceManager.GetString("LegendPrefix", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LowValueMember() As String
        Get
            Return ResourceManager.GetString("LowValueMember", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LowValuePatternDescription() As String
        Get
            Return ResourceManager.GetString("LowValuePatternDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuItemAdd() As String
        Get
            Return ResourceManager.GetString("MenuItemAdd", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuItemClear() As String
        Get
            Return ResourceManager.GetString("MenuItemClear", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuItemDelete() As String
        Get
            Return ResourceManager.GetString("MenuItemDelete", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuItemInsert() As String
        Get
            Return ResourceManager.GetString("MenuItemInsert", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuItemMoveDown() As String
        Get
            Return ResourceManager.GetString("MenuItemMoveDown", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuItemMoveUp() As String
        Get
            Return ResourceManager.GetString("MenuItemMoveUp", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg2DPieExplodingToolTip() As String
        Get
            Return ResourceManager.GetString("Msg2DPieExplodingToolTip", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg2DScrollingToolTip() As String
        Get
            Return ResourceManager.GetString("Msg2DScrollingToolTip", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg3DRotationToolTip() As String
        Get
            Return ResourceManager.GetString("Msg3DRotationToolTip", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg3DScrollingToolTip() As String
        Get
            Return ResourceManager.GetString("Msg3DScrollingToolTip", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg3DZoomToolTip() As String
        Get
            Return ResourceManager.GetString("Msg3DZoomToolTip", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgAddExistingPaletteError() As String
        Get
            Return ResourceManager.GetString("MsgAddExistingPaletteError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgAddLastViewType() As String
        Get
            Return ResourceManager.GetString("MsgAddLastViewType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgAddPresentViewType() As String
        Get
            Return ResourceManager.GetString("MsgAddPresentViewType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgAnchorPointMovingToolTip() As String
        Get
            Return ResourceManager.GetString("MsgAnchorPointMovingToolTip", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgAnnotationMovingToolTip() As String
        Get
            Return ResourceManager.GetString("MsgAnnotationMovingToolTip", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgAnnotationResizingToolTip() As String
        Get
            Return ResourceManager.GetString("MsgAnnotationResizingToolTip", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgAnnotationRotationToolTip() As String
        Get
            Return ResourceManager.GetString("MsgAnnotationRotationToolTip", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgAttemptToSetScaleModeForAxisY() As String
        Get
            Return ResourceManager.GetString("MsgAttemptToSetScaleModeForAxisY", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgCalcHitInfoNotSupported() As String
        Get
            Return ResourceManager.GetString("MsgCalcHitInfoNotSupported", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgCantImportHolidays() As String
        Get
            Return ResourceManager.GetString("MsgCantImportHolidays", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgCantOpenImageMessage() As String
        Get
            Return ResourceManager.GetString("MsgCantOpenImageMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgCantOpenImageMessageBoxHeader() As String
        Get
            Return ResourceManager.GetString("MsgCantOpenImageMessageBoxHeader", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgCantSwapSeries() As String
        Get
            Return ResourceManager.GetString("MsgCantSwapSeries", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgChartLoadingException() As String
        Get
            Return ResourceManager.GetString("MsgChartLoadingException", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgChildSeriesPointNotExist() As String
        Get
            Return ResourceManager.GetString("MsgChildSeriesPointNotExist", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgDataSnapshot() As String
        Get
            Return ResourceManager.GetString("MsgDataSnapshot", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgDenyChangeSeriesPointArgument() As String
        Get
            Return ResourceManager.GetString("MsgDenyChangeSeriesPointArgument", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgDenyChangeSeriesPointCollection() As String
        Get
            Return ResourceManager.GetString("MsgDenyChangeSeriesPointCollection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgDenyChangeSeriesPointValue() As String
        Get
            Return ResourceManager.GetString("MsgDenyChangeSeriesPointValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgDesignTimeOnlySetting() As String
        Get
            Return ResourceManager.GetString("MsgDesignTimeOnlySetting", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgDiagramToPointIncorrectValue() As String
        Get
            Return ResourceManager.GetString("MsgDiagramToPointIncorrectValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgEmptyArgument() As String
        Get
            Return ResourceManager.GetString("MsgEmptyArgument", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgEmptyArrayOfValues() As String
        Get
            Return ResourceManager.GetString("MsgEmptyArrayOfValues", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgEmptyCalculatedFieldName() As String
        Get
            Return ResourceManager.GetString("MsgEmptyCalculatedFieldName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgEmptyChart() As String
        Get
            Return ResourceManager.GetString("MsgEmptyChart", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgEmptyPaneName() As String
        Get
            Return ResourceManager.GetString("MsgEmptyPaneName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgEmptyPaneTextForHorizontalLayout() As String
        Get
            Return ResourceManager.GetString("MsgEmptyPaneTextForHorizontalLayout", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgEmptyPaneTextForVerticalLayout() As String
        Get
            Return ResourceManager.GetString("MsgEmptyPaneTextForVerticalLayout", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgEmptySecondaryAxisName() As String
        Get
            Return ResourceManager.GetString("MsgEmptySecondaryAxisName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgEquallySpacedItemsNotUsable() As String
        Get
            Return ResourceManager.GetString("MsgEquallySpacedItemsNotUsable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgFileNotFound() As String
        Get
            Return ResourceManager.GetString("MsgFileNotFound", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgFirstPointSettingRuntimeError() As String
        Get
            Return ResourceManager.GetString("MsgFirstPointSettingRuntimeError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncompatibleArgument() As String
        Get
            Return ResourceManager.GetString("MsgIncompatibleArgument", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncompatibleArgumentDataMember() As String
        Get
            Return ResourceManager.GetString("MsgIncompatibleArgumentDataMember", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncompatibleArgumentScaleType() As String
        Get
            Return ResourceManager.GetString("MsgIncompatibleArgumentScaleType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncompatibleByArgumentScaleType() As String
        Get
            Return ResourceManager.GetString("MsgIncompatibleByArgumentScaleType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncompatibleByValueScaleType() As String
        Get
            Return ResourceManager.GetString("MsgIncompatibleByValueScaleType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncompatibleByViewType() As String
        Get
            Return ResourceManager.GetString("MsgIncompatibleByViewType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncompatibleDataMember() As String
        Get
            Return ResourceManager.GetString("MsgIncompatibleDataMember", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncompatiblePointType() As String
        Get
            Return ResourceManager.GetString("MsgIncompatiblePointType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncompatibleSummaryFunction() As String
        Get
            Return ResourceManager.GetString("MsgIncompatibleSummaryFunction", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncompatibleSummaryFunctionDimension() As String
        Get
            Return ResourceManager.GetString("MsgIncompatibleSummaryFunctionDimension", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncompatibleValue() As String
        Get
            Return ResourceManager.GetString("MsgIncompatibleValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncompatibleValueDataMember() As String
        Get
            Return ResourceManager.GetString("MsgIncompatibleValueDataMember", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncompatibleValueScaleType() As String
        Get
            Return ResourceManager.GetString("MsgIncompatibleValueScaleType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectAnchorPoint() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectAnchorPoint", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectAnchorPointSeriesPoint() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectAnchorPointSeriesPoint", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectAnnotationHeight() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectAnnotationHeight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectAnnotationWidth() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectAnnotationWidth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectAnnotationZOrder() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectAnnotationZOrder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectAppearanceName() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectAppearanceName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectAreaWidth() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectAreaWidth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectArrayOfValues() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectArrayOfValues", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectArrowHeight() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectArrowHeight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectArrowWidth() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectArrowWidth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectAxisCoordinateAxisValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectAxisCoordinateAxisValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectAxisRange() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectAxisRange", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectAxisRangeMaxValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectAxisRangeMaxValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectAxisRangeMaxValueInternal() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectAxisRangeMaxValueInternal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectAxisRangeMinValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectAxisRangeMinValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectAxisRangeMinValueInternal() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectAxisRangeMinValueInternal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectAxisThickness() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectAxisThickness", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectAxisXCoordinateAxis() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectAxisXCoordinateAxis", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectAxisYCoordinateAxis() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectAxisYCoordinateAxis", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectBackEaseAmplitude() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectBackEaseAmplitude", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectBarDepth() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectBarDepth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectBarDistanceFixedPropertyUsing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectBarDistanceFixedPropertyUsing", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectBarDistancePropertyUsing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectBarDistancePropertyUsing", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectBarSeriesLabelIndent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectBarSeriesLabelIndent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectBarSeriesLabelPosition() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectBarSeriesLabelPosition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectBarWidth() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectBarWidth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectBorderThickness() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectBorderThickness", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectBounceEaseBounceCount() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectBounceEaseBounceCount", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectBounceEaseBounciness() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectBounceEaseBounciness", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectBubbleMaxSize() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectBubbleMaxSize", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectBubbleMinSize() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectBubbleMinSize", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectCalculatedFieldExpression() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectCalculatedFieldExpression", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectCapWidthPercentage() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectCapWidthPercentage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectChartTitleIndent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectChartTitleIndent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectChildSeriesPointID() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectChildSeriesPointID", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectChildSeriesPointOwner() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectChildSeriesPointOwner", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectCollectionDataMember() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectCollectionDataMember", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectConnectorColorPropertyUsing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectConnectorColorPropertyUsing", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectConnectorStylePropertyUsing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectConnectorStylePropertyUsing", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectConstantLineAxisValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectConstantLineAxisValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectConstantLineLegend() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectConstantLineLegend", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectCrosshairPosition() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectCrosshairPosition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectCustomAxisLabelAxisValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectCustomAxisLabelAxisValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectDashStyle() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDashStyle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectDataAdapter() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDataAdapter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectDataMember() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDataMember", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectDateTimeGridAlignment() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDateTimeGridAlignment", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectDateTimeGridAlignmentPropertyUsing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDateTimeGridAlignmentPropertyUsing", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectDateTimeMeasureUnitMultiplierPropertyUsing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDateTimeMeasureUnitMultiplierPropertyUsing", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectDateTimeMeasureUnitMultiplierValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDateTimeMeasureUnitMultiplierValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectDateTimeMeasureUnitPropertyUsing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDateTimeMeasureUnitPropertyUsing", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectDateTimeRangeControlClientSpacing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDateTimeRangeControlClientSpacing", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectDoubleValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDoubleValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectDoughnutHolePercent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDoughnutHolePercent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectElasticEaseOscillationCount() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectElasticEaseOscillationCount", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectElasticEaseSpringiness() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectElasticEaseSpringiness", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectEnvelopePercent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectEnvelopePercent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectEqualBarWidthPropertyUsing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectEqualBarWidthPropertyUsing", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectExplodedDistancePercentage() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectExplodedDistancePercentage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectExponentialEaseExponent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectExponentialEaseExponent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectFixedErrorBarsNegativeError() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectFixedErrorBarsNegativeError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectFixedErrorBarsPositiveError() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectFixedErrorBarsPositiveError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectFont() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectFont", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectFreePositionDockTarget() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectFreePositionDockTarget", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectFunnelHolePercent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectFunnelHolePercent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectGridSpacing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectGridSpacing", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectHorizontalScrollPercent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectHorizontalScrollPercent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectImageBounds() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectImageBounds", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgIncorrectImageFormat() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectImageFormat", resourceCulture)
        End Get
    End Property
End Class
