Partial Public Class DashboardWin

    Public Shared ReadOnly Property CommandPieDifferenceAlongSeriesCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPieDifferenceAlongSeriesCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelPositionCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelPositionCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelPositionDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelPositionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelPositionInsideCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelPositionInsideCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelPositionInsideDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelPositionInsideDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelPositionOutsideCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelPositionOutsideCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelPositionOutsideDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelPositionOutsideDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsDataLabelsArgumentAndPercentCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsDataLabelsArgumentAndPercentCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsDataLabelsArgumentAndPercentDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsDataLabelsArgumentAndPercentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsDataLabelsArgumentAndValueCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsDataLabelsArgumentAndValueCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsDataLabelsArgumentAndValueDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsDataLabelsArgumentAndValueDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsDataLabelsArgumentCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsDataLabelsArgumentCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsDataLabelsArgumentDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsDataLabelsArgumentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsDataLabelsArgumentValueAndPercentCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsDataLabelsArgumentValueAndPercentCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsDataLabelsArgumentValueAndPercentDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsDataLabelsArgumentValueAndPercentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsDataLabelsCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsDataLabelsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsDataLabelsDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsDataLabelsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsDataLabelsNoneCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsDataLabelsNoneCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsDataLabelsNoneDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsDataLabelsNoneDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsDataLabelsPercentCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsDataLabelsPercentCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsDataLabelsPercentDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsDataLabelsPercentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsDataLabelsValueAndPercentCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsDataLabelsValueAndPercentCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsDataLabelsValueAndPercentDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsDataLabelsValueAndPercentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsDataLabelsValueCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsDataLabelsValueCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsDataLabelsValueDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsDataLabelsValueDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsLegendPositionBottomCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsLegendPositionBottomCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsLegendPositionBottomDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsLegendPositionBottomDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsLegendPositionCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsLegendPositionCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsLegendPositionDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsLegendPositionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsLegendPositionLeftCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsLegendPositionLeftCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsLegendPositionLeftDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsLegendPositionLeftDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsLegendPositionNoneCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsLegendPositionNoneCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsLegendPositionNoneDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsLegendPositionNoneDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsLegendPositionRightCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsLegendPositionRightCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsLegendPositionRightDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsLegendPositionRightDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsLegendPositionTopCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsLegendPositionTopCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsLegendPositionTopDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsLegendPositionTopDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsLegendPositionTopRightCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsLegendPositionTopRightCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsLegendPositionTopRightDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsLegendPositionTopRightDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsTooltipsArgumentAndPercentCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsTooltipsArgumentAndPercentCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsTooltipsArgumentAndPercentDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsTooltipsArgumentAndPercentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsTooltipsArgumentAndValueCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsTooltipsArgumentAndValueCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsTooltipsArgumentAndValueDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsTooltipsArgumentAndValueDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsTooltipsArgumentCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsTooltipsArgumentCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsTooltipsArgumentDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsTooltipsArgumentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsTooltipsArgumentValueAndPercentCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsTooltipsArgumentValueAndPercentCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsTooltipsArgumentValueAndPercentDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsTooltipsArgumentValueAndPercentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsTooltipsCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsTooltipsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsTooltipsDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsTooltipsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsTooltipsNoneCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsTooltipsNoneCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsTooltipsNoneDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsTooltipsNoneDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsTooltipsPercentCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsTooltipsPercentCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsTooltipsPercentDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsTooltipsPercentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsTooltipsValueAndPercentCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsTooltipsValueAndPercentCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsTooltipsValueAndPercentDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsTooltipsValueAndPercentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsTooltipsValueCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsTooltipsValueCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieLabelsTooltipsValueDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieLabelsTooltipsValueDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieMapIsWeightedCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieMapIsWeightedCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieMapIsWeightedDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieMapIsWeightedDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPiePercentageDifferenceAlongArgumentsCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPiePercentageDifferenceAlongArgumentsCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPiePercentageDifferenceAlongSeriesCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPiePercentageDifferenceAlongSeriesCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPiePercentOfArgumentTotalCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPiePercentOfArgumentTotalCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPiePercentOfGrandTotalCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPiePercentOfGrandTotalCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPiePercentOfSeriesTotalCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPiePercentOfSeriesTotalCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieRankAlongArgumentsCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPieRankAlongArgumentsCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieRankAlongPointsCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPieRankAlongPointsCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieRankAlongSeriesCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPieRankAlongSeriesCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieRunningSummaryAlongArgumentsCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPieRunningSummaryAlongArgumentsCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieRunningSummaryAlongSeriesCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPieRunningSummaryAlongSeriesCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieShowCaptionsCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieShowCaptionsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieShowCaptionsDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieShowCaptionsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieStyleDonutCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieStyleDonutCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieStyleDonutDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieStyleDonutDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieStylePieCaption() As String
        Get
            Return ResourceManager.GetString("CommandPieStylePieCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieStylePieDescription() As String
        Get
            Return ResourceManager.GetString("CommandPieStylePieDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotAutoExpandColumnCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotAutoExpandColumnCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotAutoExpandColumnDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotAutoExpandColumnDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotAutoExpandRowCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotAutoExpandRowCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotAutoExpandRowDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotAutoExpandRowDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotColumnTotalsPositionCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotColumnTotalsPositionCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotColumnTotalsPositionDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotColumnTotalsPositionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotColumnTotalsPositionFarCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotColumnTotalsPositionFarCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotColumnTotalsPositionFarDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotColumnTotalsPositionFarDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotColumnTotalsPositionNearCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotColumnTotalsPositionNearCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotColumnTotalsPositionNearDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotColumnTotalsPositionNearDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotDifferenceAlongColumnsCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPivotDifferenceAlongColumnsCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotDifferenceAlongRowsCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPivotDifferenceAlongRowsCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotInitialStateCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotInitialStateCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotInitialStateDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotInitialStateDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotLayoutTypeCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotLayoutTypeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotLayoutTypeCompactCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotLayoutTypeCompactCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotLayoutTypeCompactDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotLayoutTypeCompactDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotLayoutTypeDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotLayoutTypeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotLayoutTypeTabularCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotLayoutTypeTabularCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotLayoutTypeTabularDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotLayoutTypeTabularDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotPercentageDifferenceAlongColumnsCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPivotPercentageDifferenceAlongColumnsCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotPercentageDifferenceAlongRowsCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPivotPercentageDifferenceAlongRowsCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotPercentOfColumnGrandTotalCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPivotPercentOfColumnGrandTotalCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotPercentOfGrandTotalCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPivotPercentOfGrandTotalCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotPercentOfRowGrandTotalCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPivotPercentOfRowGrandTotalCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotRankAlongCellsCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPivotRankAlongCellsCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotRankAlongColumnsCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPivotRankAlongColumnsCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotRankAlongRowsCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPivotRankAlongRowsCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotResetLayoutOptionsCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotResetLayoutOptionsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotResetLayoutOptionsDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotResetLayoutOptionsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotRowTotalsPositionBottomCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotRowTotalsPositionBottomCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotRowTotalsPositionBottomDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotRowTotalsPositionBottomDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotRowTotalsPositionCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotRowTotalsPositionCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotRowTotalsPositionDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotRowTotalsPositionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotRowTotalsPositionDisabledDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotRowTotalsPositionDisabledDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotRowTotalsPositionTopCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotRowTotalsPositionTopCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotRowTotalsPositionTopDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotRowTotalsPositionTopDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotRunningSummaryAlongColumnsCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPivotRunningSummaryAlongColumnsCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotRunningSummaryAlongRowsCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPivotRunningSummaryAlongRowsCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotShowColumnGrandTotalsCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotShowColumnGrandTotalsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotShowColumnGrandTotalsDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotShowColumnGrandTotalsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotShowColumnTotalsCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotShowColumnTotalsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotShowColumnTotalsDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotShowColumnTotalsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotShowGrandTotalsCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotShowGrandTotalsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotShowGrandTotalsDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotShowGrandTotalsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotShowRowGrandTotalsCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotShowRowGrandTotalsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotShowRowGrandTotalsDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotShowRowGrandTotalsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotShowRowTotalsCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotShowRowTotalsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotShowRowTotalsDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotShowRowTotalsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotShowTotalsCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotShowTotalsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotShowTotalsDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotShowTotalsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotValuesPositionCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotValuesPositionCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotValuesPositionColumnsCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotValuesPositionColumnsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotValuesPositionColumnsDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotValuesPositionColumnsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotValuesPositionDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotValuesPositionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotValuesPositionRowsCaption() As String
        Get
            Return ResourceManager.GetString("CommandPivotValuesPositionRowsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPivotValuesPositionRowsDescription() As String
        Get
            Return ResourceManager.GetString("CommandPivotValuesPositionRowsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPrintPreview() As String
        Get
            Return ResourceManager.GetString("CommandPrintPreview", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRangeFilterDifferenceAlongArgumentCalculation() As String
        Get
            Return ResourceManager.GetString("CommandRangeFilterDifferenceAlongArgumentCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRangeFilterDifferenceAlongSeriesCalculation() As String
        Get
            Return ResourceManager.GetString("CommandRangeFilterDifferenceAlongSeriesCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRangeFilterPercentageDifferenceAlongArgumentCalculation() As String
        Get
            Return ResourceManager.GetString("CommandRangeFilterPercentageDifferenceAlongArgumentCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRangeFilterPercentageDifferenceAlongSeriesCalculation() As String
        Get
            Return ResourceManager.GetString("CommandRangeFilterPercentageDifferenceAlongSeriesCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRangeFilterPercentOfArgumentTotalCalculation() As String
        Get
            Return ResourceManager.GetString("CommandRangeFilterPercentOfArgumentTotalCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRangeFilterPercentOfGrandTotalCalculation() As String
        Get
            Return ResourceManager.GetString("CommandRangeFilterPercentOfGrandTotalCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRangeFilterPercentOfSeriesTotalCalculation() As String
        Get
            Return ResourceManager.GetString("CommandRangeFilterPercentOfSeriesTotalCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRangeFilterRankAlongArgumentCalculation() As String
        Get
            Return ResourceManager.GetString("CommandRangeFilterRankAlongArgumentCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRangeFilterRankAlongPointsCalculation() As String
        Get
            Return ResourceManager.GetString("CommandRangeFilterRankAlongPointsCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRangeFilterRankAlongSeriesCalculation() As String
        Get
            Return ResourceManager.GetString("CommandRangeFilterRankAlongSeriesCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRangeFilterRunningSummaryAlongArgumentCalculation() As String
        Get
            Return ResourceManager.GetString("CommandRangeFilterRunningSummaryAlongArgumentCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRangeFilterRunningSummaryAlongSeriesCalculation() As String
        Get
            Return ResourceManager.GetString("CommandRangeFilterRunningSummaryAlongSeriesCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRangeFilterSeriesTypeCaption() As String
        Get
            Return ResourceManager.GetString("CommandRangeFilterSeriesTypeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRangeFilterSeriesTypeDescription() As String
        Get
            Return ResourceManager.GetString("CommandRangeFilterSeriesTypeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRankCalculation() As String
        Get
            Return ResourceManager.GetString("CommandRankCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRedoCaption() As String
        Get
            Return ResourceManager.GetString("CommandRedoCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRedoDescription() As String
        Get
            Return ResourceManager.GetString("CommandRedoDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRemoveDataItemsCaption() As String
        Get
            Return ResourceManager.GetString("CommandRemoveDataItemsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRemoveDataItemsDescription() As String
        Get
            Return ResourceManager.GetString("CommandRemoveDataItemsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRenameDataSourceCaption() As String
        Get
            Return ResourceManager.GetString("CommandRenameDataSourceCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRenameDataSourceDescription() As String
        Get
            Return ResourceManager.GetString("CommandRenameDataSourceDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRenameFederationQueryCaption() As String
        Get
            Return ResourceManager.GetString("CommandRenameFederationQueryCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRenameFederationQueryDescription() As String
        Get
            Return ResourceManager.GetString("CommandRenameFederationQueryDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRenameMongoDBQueryCaption() As String
        Get
            Return ResourceManager.GetString("CommandRenameMongoDBQueryCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRenameMongoDBQueryDescription() As String
        Get
            Return ResourceManager.GetString("CommandRenameMongoDBQueryDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRenameQueryCaption() As String
        Get
            Return ResourceManager.GetString("CommandRenameQueryCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRenameQueryDescription() As String
        Get
            Return ResourceManager.GetString("CommandRenameQueryDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandReorderTabsCaption() As String
        Get
            Return ResourceManager.GetString("CommandReorderTabsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandReorderTabsDescription() As String
        Get
            Return ResourceManager.GetString("CommandReorderTabsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandRunningSummaryCalculation() As String
        Get
            Return ResourceManager.GetString("CommandRunningSummaryCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandSaveAsDashboardCaption() As String
        Get
            Return ResourceManager.GetString("CommandSaveAsDashboardCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandSaveAsDashboardDescription() As String
        Get
            Return ResourceManager.GetString("CommandSaveAsDashboardDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandSaveDashboardCaption() As String
        Get
            Return ResourceManager.GetString("CommandSaveDashboardCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandSaveDashboardDescription() As String
        Get
            Return ResourceManager.GetString("CommandSaveDashboardDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandScatterChartLegendPositionCaption() As String
        Get
            Return ResourceManager.GetString("CommandScatterChartLegendPositionCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandScatterChartLegendPositionDescription() As String
        Get
            Return ResourceManager.GetString("CommandScatterChartLegendPositionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandScatterChartPointLabelOptionsCaption() As String
        Get
            Return ResourceManager.GetString("CommandScatterChartPointLabelOptionsCaption", resourceCulture)
        End Get
    End Property
End Class
