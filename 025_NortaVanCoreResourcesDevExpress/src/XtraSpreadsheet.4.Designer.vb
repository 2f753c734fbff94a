Partial Public Class XtraSpreadsheet

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisLeftToRightCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisLeftToRightCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisLeftToRightCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisLeftToRightCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisRightToLeftCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisRightToLeftCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisRightToLeftCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisRightToLeftCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisScaleBillionsCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisScaleBillionsCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisScaleBillionsCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisScaleBillionsCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisScaleLogarithmCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisScaleLogarithmCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisScaleLogarithmCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisScaleLogarithmCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisScaleMillionsCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisScaleMillionsCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisScaleMillionsCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisScaleMillionsCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisScaleThousandsCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisScaleThousandsCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisScaleThousandsCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisScaleThousandsCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisTitleBelowCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisTitleBelowCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisTitleBelowCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisTitleBelowCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisTitleCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisTitleCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisTitleCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisTitleCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisTitleNoneCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisTitleNoneCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisTitleNoneCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisTitleNoneCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalGridlinesCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalGridlinesCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalGridlinesCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalGridlinesCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalGridlinesMajorAndMinorCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalGridlinesMajorAndMinorCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalGridlinesMajorAndMinorCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalGridlinesMajorAndMinorCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalGridlinesMajorCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalGridlinesMajorCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalGridlinesMajorCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalGridlinesMajorCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalGridlinesMinorCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalGridlinesMinorCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalGridlinesMinorCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalGridlinesMinorCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalGridlinesNoneCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalGridlinesNoneCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalGridlinesNoneCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalGridlinesNoneCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisDefaultCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisDefaultCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisDefaultCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisDefaultCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisHideLabelsCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisHideLabelsCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisHideLabelsCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisHideLabelsCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisLeftToRightCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisLeftToRightCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisLeftToRightCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisLeftToRightCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisRightToLeftCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisRightToLeftCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisRightToLeftCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisRightToLeftCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisScaleBillionsCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisScaleBillionsCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisScaleBillionsCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisScaleBillionsCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisScaleLogarithmCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisScaleLogarithmCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisScaleLogarithmCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisScaleLogarithmCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisScaleMillionsCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisScaleMillionsCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisScaleMillionsCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisScaleMillionsCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisScaleThousandsCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisScaleThousandsCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisScaleThousandsCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisScaleThousandsCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisTitleCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisTitleCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisTitleCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisTitleCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisTitleHorizontalCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisTitleHorizontalCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisTitleHorizontalCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisTitleHorizontalCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisTitleNoneCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisTitleNoneCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisTitleNoneCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisTitleNoneCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisTitleRotatedCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisTitleRotatedCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisTitleRotatedCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisTitleRotatedCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisTitleVerticalCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisTitleVerticalCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalAxisTitleVerticalCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalAxisTitleVerticalCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalGridlinesCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalGridlinesCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalGridlinesCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalGridlinesCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalGridlinesMajorAndMinorCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalGridlinesMajorAndMinorCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalGridlinesMajorAndMinorCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalGridlinesMajorAndMinorCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalGridlinesMajorCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalGridlinesMajorCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalGridlinesMajorCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalGridlinesMajorCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalGridlinesMinorCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalGridlinesMinorCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalGridlinesMinorCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalGridlinesMinorCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalGridlinesNoneCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalGridlinesNoneCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartPrimaryVerticalGridlinesNoneCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryVerticalGridlinesNoneCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartSelectData() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartSelectData", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartSelectDataContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartSelectDataContextMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartSelectDataDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartSelectDataDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartShowDropLinesAndHighLowLinesCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartShowDropLinesAndHighLowLinesCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartShowDropLinesAndHighLowLinesCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartShowDropLinesAndHighLowLinesCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartShowDropLinesCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartShowDropLinesCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartShowDropLinesCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartShowDropLinesCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartShowHighLowLinesCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartShowHighLowLinesCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartShowHighLowLinesCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartShowHighLowLinesCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartShowSeriesLinesCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartShowSeriesLinesCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartShowSeriesLinesCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartShowSeriesLinesCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartShowUpDownBarsCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartShowUpDownBarsCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartShowUpDownBarsCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartShowUpDownBarsCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartSwitchRowColumnCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartSwitchRowColumnCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartSwitchRowColumnCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartSwitchRowColumnCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartTitleAboveCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartTitleAboveCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartTitleAboveCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartTitleAboveCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartTitleCenteredOverlayCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartTitleCenteredOverlayCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartTitleCenteredOverlayCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartTitleCenteredOverlayCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartTitleCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartTitleCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartTitleCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartTitleCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartTitleNoneCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartTitleNoneCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartTitleNoneCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartTitleNoneCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartUpDownBarsCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartUpDownBarsCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChartUpDownBarsCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartUpDownBarsCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ClearAllPivotTable() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ClearAllPivotTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ClearAllPivotTableDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ClearAllPivotTableDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ClearFiltersPivotTable() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ClearFiltersPivotTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ClearOutlineCommandCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ClearOutlineCommandCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ClearOutlineCommandCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ClearOutlineCommandCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_CollapseOrExpandFormulaBar() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CollapseOrExpandFormulaBar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_CollapseOrExpandFormulaBarDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CollapseOrExpandFormulaBarDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingAboveAverageRuleCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingAboveAverageRuleCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingAboveAverageRuleCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingAboveAverageRuleCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingBelowAverageRuleCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingBelowAverageRuleCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingBelowAverageRuleCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingBelowAverageRuleCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingBetweenRuleCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingBetweenRuleCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingBetweenRuleCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingBetweenRuleCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingBottom10PercentRuleCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingBottom10PercentRuleCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingBottom10PercentRuleCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingBottom10PercentRuleCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingBottom10RuleCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingBottom10RuleCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingBottom10RuleCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingBottom10RuleCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleBlueWhiteRed() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleBlueWhiteRed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleBlueWhiteRedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleBlueWhiteRedDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleGreenWhite() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleGreenWhite", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleGreenWhiteDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleGreenWhiteDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleGreenWhiteRed() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleGreenWhiteRed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleGreenWhiteRedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleGreenWhiteRedDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleGreenYellow() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleGreenYellow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleGreenYellowDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleGreenYellowDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleGreenYellowRed() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleGreenYellowRed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleGreenYellowRedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleGreenYellowRedDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleRedWhite() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleRedWhite", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleRedWhiteBlue() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleRedWhiteBlue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleRedWhiteBlueDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleRedWhiteBlueDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleRedWhiteDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleRedWhiteDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleRedWhiteGreen() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleRedWhiteGreen", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleRedWhiteGreenDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleRedWhiteGreenDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleRedYellowGreen() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleRedYellowGreen", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleRedYellowGreenDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleRedYellowGreenDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScalesCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScalesCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScalesCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScalesCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleWhiteGreen() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleWhiteGreen", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleWhiteGreenDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleWhiteGreenDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleWhiteRed() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleWhiteRed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleWhiteRedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleWhiteRedDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleYellowGreen() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleYellowGreen", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingColorScaleYellowGreenDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingColorScaleYellowGreenDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingCommandGroup", resourceCulture)
        End Get
    End Property
End Class
