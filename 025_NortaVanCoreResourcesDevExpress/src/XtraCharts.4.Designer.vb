'''<summary>
'''  Provides access to localized strings.
'''</summary>
Partial Public Class XtraCharts
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect indent from border of panel, must be positive or zero..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectIndentFromMarker() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectIndentFromMarker", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect indicator name..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectIndicator() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectIndicator", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the &apos;{0}&apos; value because this axis corresponds to the &apos;{1}&apos; section..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectIndicatorAxisY() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectIndicatorAxisY", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the &apos;{0}&apos; property for the &apos;{1}&apos; legend of the &apos;{2}&apos; section..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectIndicatorLegend() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectIndicatorLegend", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the &apos;{0}&apos; value because this pane is binded to the &apos;{1}&apos; indicator..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectIndicatorPane() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectIndicatorPane", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the &apos;{0}&apos; property when the altered axis is one of non inverted range type..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectInvertedStepPropertyUsing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectInvertedStepPropertyUsing", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect label angle, must be from -90 to 270 degrees..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectLabelAngle() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectLabelAngle", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect label maximum width, can be positive value or Infinity..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectLabelMaxWidth() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectLabelMaxWidth", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect legend&apos;s offset between crosshair items, must be positive or zero..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectLegendCrosshairContentOffset() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectLegendCrosshairContentOffset", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect horizontal indent between legend items, must be positive or zero..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectLegendHorizontalIndent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectLegendHorizontalIndent", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect legend&apos;s offset between the marker and text, must be positive or zero..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectLegendMarkerOffset() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectLegendMarkerOffset", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect legend marker size, must be positive or zero..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectLegendMarkerSize() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectLegendMarkerSize", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect legend&apos;s maximum crosshair content height, must be positive value or Infinity..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectLegendMaxCrosshairContentHeight() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectLegendMaxCrosshairContentHeight", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect legend&apos;s maximum crosshair content width, must be positive value or Infinity..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectLegendMaxCrosshairContentWidth() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectLegendMaxCrosshairContentWidth", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect indent from the maximum legend&apos;s text element to its border, must be positive or zero..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectLegendTextOffset() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectLegendTextOffset", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect vertical indent between legend items, must be positive or zero..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectLegendVerticalIndent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectLegendVerticalIndent", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect line tension percent, must be from 0 to 100..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectLineTensionPercent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectLineTensionPercent", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect line thickness, must be positive or zero..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectLineThickness() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectLineThickness", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect line width, must be from 0.1 to 100..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectLineWidth() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectLineWidth", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect marker size, must be from 1 to 20..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectMarkerSize() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectMarkerSize", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the &apos;{0}&apos; property to 2..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectMarkerStarPointCount() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectMarkerStarPointCount", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Maximum value of line count, must be positive value or Infinity..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectMaxLineCount() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectMaxLineCount", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Maximum value of zoom percent, must be positive value or Infinity..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectMaxZoomPercent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectMaxZoomPercent", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect minimum grid spacing length, must be from 0 to 100..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectMinGridSpacingLength() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectMinGridSpacingLength", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect minor count value, must be positive or zero..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectMinorCount() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectMinorCount", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect inner indent, must be from 0 to &apos;{0}&apos;..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectNestedDoughnutInnerIndent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectNestedDoughnutInnerIndent", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect nested doughnut&apos;s series weight, must be from 0 to 1..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectNestedDoughnutWeight() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectNestedDoughnutWeight", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect grid alignment..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectNumericGridAlignment() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectNumericGridAlignment", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the &apos;{0}&apos; property when the altered axis is one of numeric discrete or logarithmic type..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectNumericGridAlignmentPropertyUsing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectNumericGridAlignmentPropertyUsing", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect numeric measure unit, must be positive value..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectNumericMeasureUnit() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectNumericMeasureUnit", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the &apos;{0}&apos; property when the altered axis is one of non numeric range types..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectNumericMeasureUnitPropertyUsing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectNumericMeasureUnitPropertyUsing", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect numeric precision, must be 0 or more..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectNumericPrecision() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectNumericPrecision", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Base color number is out of range.
    '''  Parameter name: baseColorNumber.
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectPaletteBaseColorNumber() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPaletteBaseColorNumber", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the anchor point to itself..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectPaneAnchorPointPane() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPaneAnchorPointPane", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect pane distance, must be from 0 to 200..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectPaneDistance() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPaneDistance", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect pane&apos;s column. You want to set this property to {0} but this will disrupt the grid layout..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectPaneGridLayoutColumn() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPaneGridLayoutColumn", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect pane&apos;s column span. You want to set this property to {0} but this will disrupt the grid layout..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectPaneGridLayoutColumnSpan() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPaneGridLayoutColumnSpan", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect pane&apos;s row. You want to set this property to {0} but this will disrupt the grid layout..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectPaneGridLayoutRow() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPaneGridLayoutRow", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect pane&apos;s row span. You want to set this property to {0} but this will disrupt the grid layout..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectPaneGridLayoutRowSpan() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPaneGridLayoutRowSpan", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect weight of the Pane, must be positive or zero..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectPaneWeight() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPaneWeight", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Parameter has to be a relation child series point..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectParentSeriesPointOwner() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectParentSeriesPointOwner", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot get result. Path is incorrect..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectPath() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPath", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect percentage accuracy, must be positive within (0;100]..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectPercentageAccuracy() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPercentageAccuracy", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect percentage percentage, must be (0;100].
    '''  Parameter name: value.
    '''</summary>
    Public Shared ReadOnly Property MsgInCorrectPercentageErrorBarsPercent() As String
        Get
            Return ResourceManager.GetString("MsgInCorrectPercentageErrorBarsPercent", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect percent precision expected [0, 10]..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectPercentPrecision() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPercentPrecision", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect percent value, must be within [0; 100]..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectPercentValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPercentValue", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect perspective angle, must be between 0 and 180..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectPerspectiveAngle() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPerspectiveAngle", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Argument axis of pie and doughnut diagram can not be set to logarithmic scale..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectPieArgumentScaleType() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPieArgumentScaleType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect pie series 3D depth, must be from 0 (%) to 100 (%)..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectPieDepth() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPieDepth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectPieSeriesLabelColumnIndent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPieSeriesLabelColumnIndent", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect fixed plane depth value, must be 0 or more..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectPlaneDepthFixed() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPlaneDepthFixed", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect point distance, must be from 0 (%) to 50 (%)..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectPointDistance() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPointDistance", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Points count must be positive or Infinity..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectPointsCount() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPointsCount", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect power ease power, must be 1 or more..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectPowerEasePower() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPowerEasePower", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect property value..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectPropertyValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPropertyValue", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect range bar label indent, must be from 0 to 100 (%)..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectRangeBarSeriesLabelIndent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectRangeBarSeriesLabelIndent", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect range control client spacing, must be positive or zero..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectRangeControlClientSpacing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectRangeControlClientSpacing", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect reduction color option value, must be from 0 to 1..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectReductionColorValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectReductionColorValue", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect angle, must be from 0 to 360 degrees..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectRelativePositionAngle() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectRelativePositionAngle", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect connector length, must be positive..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectRelativePositionConnectorLength() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectRelativePositionConnectorLength", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect scroll bar thickness, must be from 1 to 100..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectScrollBarThickness() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectScrollBarThickness", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the &apos;{0}&apos; property because you set the &apos;{1}&apos; property..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectSeriesDistance() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSeriesDistance", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect series distance, must be 0 or more..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectSeriesDistanceFixed() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSeriesDistanceFixed", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect series indent, must be from -1 to &apos;{0}&apos;..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectSeriesIndentFixed() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSeriesIndentFixed", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect series label line length, must be from 0 to 100 (%)..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectSeriesLabelLineLength() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSeriesLabelLineLength", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to It is impossible to set the legend for the &apos;{0}&apos; series of the &apos;{1}&apos; section..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectSeriesLegend() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSeriesLegend", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot add the series both as parent and child of the same DoughnutRelationSeries..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectSeriesOfParentAndChildPoints() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSeriesOfParentAndChildPoints", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SeriesView of parameter does not have the specified axis X..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectSeriesViewAxisX() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSeriesViewAxisX", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SeriesView of parameter does not have the specified axis Y..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectSeriesViewAxisY() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSeriesViewAxisY", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SeriesView of parameter does not have both specified pane and default pane..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectSeriesViewPane() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSeriesViewPane", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect shadow size, must be advisable in range from 0 to 15..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectShadowSize() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectShadowSize", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect shape figure rounded corners, must be from 0 to 50 (%)..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectShapeFillet() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectShapeFillet", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect position of the shape figure, must be from 0 to 100 (%)..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectShapePosition() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectShapePosition", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot change the &apos;{0}&apos; property because you have already set the &apos;{1}&apos; property..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectShowCrosshairUsage() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectShowCrosshairUsage", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SimpleDiagramDimension value can be 2 or 3.
    '''  Parameter name: value.
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectSimpleDiagramDimension() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSimpleDiagramDimension", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Standard Deviation error value must be positive from (0;...) or infinity..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectStandardDeviationErrorBarsMultiplier() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectStandardDeviationErrorBarsMultiplier", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect angle, must be from 0 to 360 degrees..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectStartAngle() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectStartAngle", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the &apos;{0}&apos; property because you have already selected the &apos;{1}&apos; type of &apos;{2}&apos; series color..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectStartBarColorPropertyUsing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectStartBarColorPropertyUsing", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect value, cannot be negative..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectStockLevelLineLengthValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectStockLevelLineLengthValue", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect parameters..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectStripConstructorParameters() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectStripConstructorParameters", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to It is impossible to set the &apos;{0}&apos; of the &apos;{1}&apos; strip..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectStripLegend() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectStripLegend", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Impossible to set limit for axis corresponding to the &apos;{0}&apos; of the &apos;{1}&apos; series (pane {2}). This property is only for axes with axisY type..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectStripLimitAxisValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectStripLimitAxisValue", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to StripLimit max value can not be smaller than its min value..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectStripMaxLimit() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectStripMaxLimit", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to StripLimit min value can not be bigger than its max value..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectStripMinLimit() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectStripMinLimit", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the &apos;{0}&apos; property because you have already selected the &apos;{1}&apos; type of &apos;{2}&apos; series subtotal color..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectSubtotalBarColorPropertyUsing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSubtotalBarColorPropertyUsing", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect summary function..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectSummaryFunction() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSummaryFunction", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect parameters count.
    '''  Parameter name: summaryFunction.
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectSummaryFunctionParametersCount() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSummaryFunctionParametersCount", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect task link minimum indent, must be from 0 to 100 (%)..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectTaskLinkMinIndent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTaskLinkMinIndent", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect text angle, must be from 0 to 360 degrees..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectTextAnnotationAngle() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTextAnnotationAngle", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect major tickmark length, must be positive or zero..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectTickmarkLength() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTickmarkLength", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect minor tickmark length, must be positive or zero..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectTickmarkMinorLength() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTickmarkMinorLength", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect minor tickmark thickness, must be from 0 to 12..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectTickmarkMinorThickness() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTickmarkMinorThickness", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect major tickmark thickness, must be from 0 to 12..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectTickmarkThickness() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTickmarkThickness", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect grid alignment..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectTimeSpanGridAlignment() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTimeSpanGridAlignment", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the &apos;{0}&apos; property when the altered axis is one of time span range types..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectTimeSpanGridAlignmentPropertyUsing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTimeSpanGridAlignmentPropertyUsing", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the &apos;{0}&apos; property when the altered axis is one of non time span range types..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectTimeSpanMeasureUnitMultiplierPropertyUsing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTimeSpanMeasureUnitMultiplierPropertyUsing", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect time span measure unit multiplier value, must be positive..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectTimeSpanMeasureUnitMultiplierValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTimeSpanMeasureUnitMultiplierValue", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the &apos;{0}&apos; property when the altered axis is one of non time span range types..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectTimeSpanMeasureUnitPropertyUsing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTimeSpanMeasureUnitPropertyUsing", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect time span range control client spacing, must be positive or zero..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectTimeSpanRangeControlClientSpacing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTimeSpanRangeControlClientSpacing", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect toolTipPosition value.
    '''  Parameter name: value.
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectToolTipPosition() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectToolTipPosition", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect value of the TopN count arguments must be positive..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectTopNCount() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTopNCount", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect value of the TopN threshold percent arguments must be (0; 100..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectTopNThresholdPercent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTopNThresholdPercent", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect valueIndex of the TopN threshold value arguments must be defined..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectTopNThresholdValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTopNThresholdValue", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the &apos;{0}&apos; property because you have already selected the &apos;{1}&apos; type of &apos;{2}&apos; series total color..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectTotalBarColorPropertyUsing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTotalBarColorPropertyUsing", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect total label indent, must be from 0 to 100 (%)..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectTotalLabelIndent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTotalLabelIndent", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect base transformation matrix..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectTransformationMatrix() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTransformationMatrix", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect turns number of Median Reverse View points. Minimum is {0}, maximum is {1}. Parameter name: value.
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectTurnsNumber() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTurnsNumber", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the &apos;{0}&apos; property when the &apos;{1}&apos; property is defined..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectUseImageUrlProperty() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectUseImageUrlProperty", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect value data members count..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectValueDataMemberCount() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectValueDataMemberCount", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect valueLevel value, cannot be negative and NaN.
    '''  Parameter name: value.
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectValueLevel() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectValueLevel", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the &apos;{0}&apos; property when the selected &apos;{1}&apos; type of series does not provide the specified valueType..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectValueOptionsPropertyUsing() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectValueOptionsPropertyUsing", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incorrect vertical scroll percent, must be from 1 to 100..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectVerticalScrollPercent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectVerticalScrollPercent", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to The maximum percentage of the interval is reduced by zooming. The maximum zoom percent is specified here. Cannot be less than 100, but can be set to infinity (double.MAX_VALUE)..
    '''</summary>
    Public Shared ReadOnly Property MsgIncorrectZoomPercent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectZoomPercent", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to The delegate for the chart initialization was not found. The application will now be closed..
    '''</summary>
    Public Shared ReadOnly Property MsgInitializeChartNotFound() As String
        Get
            Return ResourceManager.GetString("MsgInitializeChartNotFound", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to An error occurred during the change of internal properties. Path is incorrect..
    '''</summary>
    Public Shared ReadOnly Property MsgInternalPropertyChangeError() As String
        Get
            Return ResourceManager.GetString("MsgInternalPropertyChangeError", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Center axis alignment can not be set to invalid alignment when axis customization is activated..
    '''</summary>
    Public Shared ReadOnly Property MsgInvalidCenterAxisAlignment() As String
        Get
            Return ResourceManager.GetString("MsgInvalidCenterAxisAlignment", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Can not set the DataSource to an invalid data source holding unexpected column types. Argument and values should be of a numeric or a date-time type..
    '''</summary>
    Public Shared ReadOnly Property MsgInvalidDataSource() As String
        Get
            Return ResourceManager.GetString("MsgInvalidDataSource", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to An error occurred while accessing the &apos;{0}&apos; part of the &apos;Edge1&apos; property..
    '''</summary>
    Public Shared ReadOnly Property MsgInvalidEdge1() As String
        Get
            Return ResourceManager.GetString("MsgInvalidEdge1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to An error occurred while accessing the &apos;{0}&apos; part of the &apos;Edge2&apos; property..
    '''</summary>
    Public Shared ReadOnly Property MsgInvalidEdge2() As String
        Get
            Return ResourceManager.GetString("MsgInvalidEdge2", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to This explosion type has already been added..
    '''</summary>
    Public Shared ReadOnly Property MsgInvalidExplodedModeAdd() As String
        Get
            Return ResourceManager.GetString("MsgInvalidExplodedModeAdd", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot remove the explosion type &apos;{0}&apos; because it is not in the list..
    '''</summary>
    Public Shared ReadOnly Property MsgInvalidExplodedModeRemove() As String
        Get
            Return ResourceManager.GetString("MsgInvalidExplodedModeRemove", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot explode a Doughnut series point with hole or provide subtotal options..
    '''</summary>
    Public Shared ReadOnly Property MsgInvalidExplodedSeriesPoint() As String
        Get
            Return ResourceManager.GetString("MsgInvalidExplodedSeriesPoint", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to The filter condition has an incorrect logical operator or name of property, it cannot be used in the DataFilter object..
    '''</summary>
    Public Shared ReadOnly Property MsgInvalidFilterCondition() As String
        Get
            Return ResourceManager.GetString("MsgInvalidFilterCondition", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to An incorrect gradient mode is used..
    '''</summary>
    Public Shared ReadOnly Property MsgInvalidGradientMode() As String
        Get
            Return ResourceManager.GetString("MsgInvalidGradientMode", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to An axis with a logarithmic scale cannot use a base less than or equal to and its power less than one. Parameter name: value..
    '''</summary>
    Public Shared ReadOnly Property MsgInvalidLogarithmicBase() As String
        Get
            Return ResourceManager.GetString("MsgInvalidLogarithmicBase", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the &apos;{0}&apos; property because you have already selected the &apos;{1}&apos; type of data..
    '''</summary>
    Public Shared ReadOnly Property MsgInvalidMaxCount() As String
        Get
            Return ResourceManager.GetString("MsgInvalidMaxCount", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Wait for selecting or unregister of the &apos;{0}&apos; palette in P-View. .
    '''</summary>
    Public Shared ReadOnly Property MsgInvalidPaletteName() As String
        Get
            Return ResourceManager.GetString("MsgInvalidPaletteName", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Pane size must be positive..
    '''</summary>
    Public Shared ReadOnly Property MsgInvalidPaneSizeInPixels() As String
        Get
            Return ResourceManager.GetString("MsgInvalidPaneSizeInPixels", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to An incorrect scale type is used to create an axis..
    '''</summary>
    Public Shared ReadOnly Property MsgInvalidScaleType() As String
        Get
            Return ResourceManager.GetString("MsgInvalidScaleType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Size must be positive..
    '''</summary>
    Public Shared ReadOnly Property MsgInvalidSizeInPixels() As String
        Get
            Return ResourceManager.GetString("MsgInvalidSizeInPixels", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Sorting key cannot be default..
    '''</summary>
    Public Shared ReadOnly Property MsgInvalidSortingKey() As String
        Get
            Return ResourceManager.GetString("MsgInvalidSortingKey", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to zero axis alignment can not be set to invalid alignment when axis customization is activated..
    '''</summary>
    Public Shared ReadOnly Property MsgInvalidZeroAxisAlignment() As String
        Get
            Return ResourceManager.GetString("MsgInvalidZeroAxisAlignment", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot access an item because there is no such item in the collection..
    '''</summary>
    Public Shared ReadOnly Property MsgItemNotInCollection() As String
        Get
            Return ResourceManager.GetString("MsgItemNotInCollection", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set a series Label because it has been already set to the Options attribute of the point itself..
    '''</summary>
    Public Shared ReadOnly Property MsgLabelSettingRuntimeError() As String
        Get
            Return ResourceManager.GetString("MsgLabelSettingRuntimeError", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the Last element because the first and last points have the same argument and value..
    '''</summary>
    Public Shared ReadOnly Property MsgLastPointSettingRuntimeError() As String
        Get
            Return ResourceManager.GetString("MsgLastPointSettingRuntimeError", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to LegendPointOptions have already been set for this series point..
    '''</summary>
    Public Shared ReadOnly Property MsgLegendPointOptionsSettingRuntimeError() As String
        Get
            Return ResourceManager.GetString("MsgLegendPointOptionsSettingRuntimeError", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the &apos;{0}&apos; property when the altered axis is one of AxisY type..
    '''</summary>
    Public Shared ReadOnly Property MsgMeasureUnitCanNotBeSetForAxisY() As String
        Get
            Return ResourceManager.GetString("MsgMeasureUnitCanNotBeSetForAxisY", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the &apos;{0}&apos; property when the altered axis is one of AxisY type..
    '''</summary>
    Public Shared ReadOnly Property MsgMeasureUnitMultiplierCanNotBeSetForAxisY() As String
        Get
            Return ResourceManager.GetString("MsgMeasureUnitMultiplierCanNotBeSetForAxisY", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the new value because New axis range minimum is not in logarithmic pattern with Old axis range maximum..
    '''</summary>
    Public Shared ReadOnly Property MsgMinMaxDifferentTypes() As String
        Get
            Return ResourceManager.GetString("MsgMinMaxDifferentTypes", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot change the default palette..
    '''</summary>
    Public Shared ReadOnly Property MsgModifyDefaultPaletteError() As String
        Get
            Return ResourceManager.GetString("MsgModifyDefaultPaletteError", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Impossible to set axis for the &apos;{0}&apos; series of the SwiftPlotDiagram, because this diagram doesn&apos;t contain panes..
    '''</summary>
    Public Shared ReadOnly Property MsgNoPanes() As String
        Get
            Return ResourceManager.GetString("MsgNoPanes", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to This object does not belong to the chart you attempt to operate with..
    '''</summary>
    Public Shared ReadOnly Property MsgNotBelongingChart() As String
        Get
            Return ResourceManager.GetString("MsgNotBelongingChart", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Chart is null or the chart can not be found..
    '''</summary>
    Public Shared ReadOnly Property MsgNotChartControl() As String
        Get
            Return ResourceManager.GetString("MsgNotChartControl", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the anchor point to null..
    '''</summary>
    Public Shared ReadOnly Property MsgNullAnchorPointSeriesPoint() As String
        Get
            Return ResourceManager.GetString("MsgNullAnchorPointSeriesPoint", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to &apos;AxisXCoordinate.Axis is null&apos;..
    '''</summary>
    Public Shared ReadOnly Property MsgNullAxisXCoordinateAxis() As String
        Get
            Return ResourceManager.GetString("MsgNullAxisXCoordinateAxis", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to &apos;AxisYCoordinate.Axis is null&apos;..
    '''</summary>
    Public Shared ReadOnly Property MsgNullAxisYCoordinateAxis() As String
        Get
            Return ResourceManager.GetString("MsgNullAxisYCoordinateAxis", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Failed to get value. Series point argument is null..
    '''</summary>
    Public Shared ReadOnly Property MsgNullFinancialIndicatorArgument() As String
        Get
            Return ResourceManager.GetString("MsgNullFinancialIndicatorArgument", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set the anchor point to null..
    '''</summary>
    Public Shared ReadOnly Property MsgNullPaneAnchorPointPane() As String
        Get
            Return ResourceManager.GetString("MsgNullPaneAnchorPointPane", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set a value that is null to the &apos;{0}&apos; property..
    '''</summary>
    Public Shared ReadOnly Property MsgNullProperty() As String
        Get
            Return ResourceManager.GetString("MsgNullProperty", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SeriesView of parameter does not have both Axis X and Coordinate Axis X..
    '''</summary>
    Public Shared ReadOnly Property MsgNullSeriesViewAxisX() As String
        Get
            Return ResourceManager.GetString("MsgNullSeriesViewAxisX", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SeriesView of parameter does not have both Axis Y and Coordinate Axis Y..
    '''</summary>
    Public Shared ReadOnly Property MsgNullSeriesViewAxisY() As String
        Get
            Return ResourceManager.GetString("MsgNullSeriesViewAxisY", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SeriesView of parameter does not have both specified pane and default pane..
    '''</summary>
    Public Shared ReadOnly Property MsgNullSeriesViewPane() As String
        Get
            Return ResourceManager.GetString("MsgNullSeriesViewPane", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to The order array length is different from the collection length. Parameter name: order..
    '''</summary>
    Public Shared ReadOnly Property MsgOrderArrayLengthMismatch() As String
        Get
            Return ResourceManager.GetString("MsgOrderArrayLengthMismatch", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to A repeated element is found in the array; each element should be included at most once.
    '''  Parameter name: order.
    '''</summary>
    Public Shared ReadOnly Property MsgOrderRepeatedElementFound() As String
        Get
            Return ResourceManager.GetString("MsgOrderRepeatedElementFound", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to An unregistered element is found in the array.
    '''  Parameter name: order.
    '''</summary>
    Public Shared ReadOnly Property MsgOrderUnregisteredElementFound() As String
        Get
            Return ResourceManager.GetString("MsgOrderUnregisteredElementFound", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Index is out of range..
    '''</summary>
    Public Shared ReadOnly Property MsgOutOfRangeIndexInSeriesPointCollection() As String
        Get
            Return ResourceManager.GetString("MsgOutOfRangeIndexInSeriesPointCollection", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Double clicking on a row in the Palettes table opens the Palette Editor that can be used to view and edit the selected palette&apos;s properties..
    '''</summary>
    Public Shared ReadOnly Property MsgPaletteDoubleClickToEdit() As String
        Get
            Return ResourceManager.GetString("MsgPaletteDoubleClickToEdit", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Editing is not allowed in this context..
    '''</summary>
    Public Shared ReadOnly Property MsgPaletteEditingIsNotAllowed() As String
        Get
            Return ResourceManager.GetString("MsgPaletteEditingIsNotAllowed", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to The editor couldn&apos;t be loaded because the &apos;{0}&apos; file is not valid..
    '''</summary>
    Public Shared ReadOnly Property MsgPaletteEditorInvalidFile() As String
        Get
            Return ResourceManager.GetString("MsgPaletteEditorInvalidFile", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Palette Editor.
    '''</summary>
    Public Shared ReadOnly Property MsgPaletteEditorTitle() As String
        Get
            Return ResourceManager.GetString("MsgPaletteEditorTitle", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to The palette with name &apos;{0}&apos; is not registered in the PaletteRepository. Parameter name: paletteName.
    '''</summary>
    Public Shared ReadOnly Property MsgPaletteNotFound() As String
        Get
            Return ResourceManager.GetString("MsgPaletteNotFound", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to This property is not supported..
    '''</summary>
    Public Shared ReadOnly Property MsgPivotGridDataSourceOptionsNotSupportedProperty() As String
        Get
            Return ResourceManager.GetString("MsgPivotGridDataSourceOptionsNotSupportedProperty", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set a series PointOptions because it has been already set to the Options attribute of the point itself..
    '''</summary>
    Public Shared ReadOnly Property MsgPointOptionsSettingRuntimeError() As String
        Get
            Return ResourceManager.GetString("MsgPointOptionsSettingRuntimeError", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Axis X grid spacing must be greater than 0..
    '''</summary>
    Public Shared ReadOnly Property MsgPolarAxisXGridSpacingChanged() As String
        Get
            Return ResourceManager.GetString("MsgPolarAxisXGridSpacingChanged", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to It is impossible to set axis values as logarithmic, because the polar diagram angular axis is always numeric..
    '''</summary>
    Public Shared ReadOnly Property MsgPolarAxisXLogarithmic() As String
        Get
            Return ResourceManager.GetString("MsgPolarAxisXLogarithmic", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to The axis for the polar diagram should be in the range from 0 to 360 degrees..
    '''</summary>
    Public Shared ReadOnly Property MsgPolarAxisXRangeChanged() As String
        Get
            Return ResourceManager.GetString("MsgPolarAxisXRangeChanged", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Argument values should be set when a visual range with a continuous scale unit is used..
    '''</summary>
    Public Shared ReadOnly Property MsgProcessMissingPointsForContinuousScale() As String
        Get
            Return ResourceManager.GetString("MsgProcessMissingPointsForContinuousScale", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Data values should be set when a visual range with the ranges includeDataValuesInRange condition is used..
    '''</summary>
    Public Shared ReadOnly Property MsgProcessMissingPointsForValueAxis() As String
        Get
            Return ResourceManager.GetString("MsgProcessMissingPointsForValueAxis", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to It is impossible to register a Page in GroupName.Unregister..
    '''</summary>
    Public Shared ReadOnly Property MsgRegisterPageInUnregisterGroup() As String
        Get
            Return ResourceManager.GetString("MsgRegisterPageInUnregisterGroup", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SeriesPoint.ID of the series should be unique..
    '''</summary>
    Public Shared ReadOnly Property MsgRelationChildPointIDNotUnique() As String
        Get
            Return ResourceManager.GetString("MsgRelationChildPointIDNotUnique", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Argument and value data members must be different..
    '''</summary>
    Public Shared ReadOnly Property MsgSankeyEqualDataMembers() As String
        Get
            Return ResourceManager.GetString("MsgSankeyEqualDataMembers", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SelfRelated series point can not be added for relation, because both of the points are similar..
    '''</summary>
    Public Shared ReadOnly Property MsgSelfRelatedSeriesPoint() As String
        Get
            Return ResourceManager.GetString("MsgSelfRelatedSeriesPoint", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SeriesPoint.ID of the series should be unique..
    '''</summary>
    Public Shared ReadOnly Property MsgSeriesPointIDNotUnique() As String
        Get
            Return ResourceManager.GetString("MsgSeriesPointIDNotUnique", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Relation already exists for both one side and another of the series points..
    '''</summary>
    Public Shared ReadOnly Property MsgSeriesPointRelationAlreadyExists() As String
        Get
            Return ResourceManager.GetString("MsgSeriesPointRelationAlreadyExists", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SeriesView with index {0} is not found in .SeriesTemplate.. Cannot add the series point into empty series.
    '''</summary>
    Public Shared ReadOnly Property MsgSeriesViewDoesNotExist() As String
        Get
            Return ResourceManager.GetString("MsgSeriesViewDoesNotExist", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Series views dont support relations..
    '''</summary>
    Public Shared ReadOnly Property MsgSeriesViewNotSupportRelations() As String
        Get
            Return ResourceManager.GetString("MsgSeriesViewNotSupportRelations", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Ranges without points when the visual range with a continuous scale unit is not used is skipped for DataFilters..
    '''</summary>
    Public Shared ReadOnly Property MsgSkipRangesWithoutPointsForContinuousScale() As String
        Get
            Return ResourceManager.GetString("MsgSkipRangesWithoutPointsForContinuousScale", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Ranges without points when the ranges includeDataValuesInRange condition is not applied are skipped for DataFilters..
    '''</summary>
    Public Shared ReadOnly Property MsgSkipRangesWithoutPointsForValueAxis() As String
        Get
            Return ResourceManager.GetString("MsgSkipRangesWithoutPointsForValueAxis", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Summary function is not registered in AggregationFunctionRepository. Parameter name: summaryFunction.
    '''</summary>
    Public Shared ReadOnly Property MsgSummaryFunctionIsNotRegistered() As String
        Get
            Return ResourceManager.GetString("MsgSummaryFunctionIsNotRegistered", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to One or more parameters are not specified..
    '''</summary>
    Public Shared ReadOnly Property MsgSummaryFunctionParameterIsNotSpecified() As String
        Get
            Return ResourceManager.GetString("MsgSummaryFunctionParameterIsNotSpecified", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Cannot set a SeriesPointOptions PointOptions because it has been already set to the Options attribute of the point itself..
    '''</summary>
    Public Shared ReadOnly Property MsgSynchronizePointOptionsSettingRuntimeError() As String
        Get
            Return ResourceManager.GetString("MsgSynchronizePointOptionsSettingRuntimeError", resourceCulture)
        End Get
    End Property
End Class
