Partial Public Class DashboardWin

    Public Shared ReadOnly Property PreviousDateTimePeriodCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("PreviousDateTimePeriodCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PreviousHourCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("PreviousHourCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PreviousHourLabelCaption() As String
        Get
            Return ResourceManager.GetString("PreviousHourLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PreviousMinuteCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("PreviousMinuteCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PreviousMinuteLabelCaption() As String
        Get
            Return ResourceManager.GetString("PreviousMinuteLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PreviousMonthCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("PreviousMonthCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PreviousMonthLabelCaption() As String
        Get
            Return ResourceManager.GetString("PreviousMonthLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PreviousQuarterCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("PreviousQuarterCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PreviousQuarterLabelCaption() As String
        Get
            Return ResourceManager.GetString("PreviousQuarterLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PreviousSecondCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("PreviousSecondCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PreviousSecondLabelCaption() As String
        Get
            Return ResourceManager.GetString("PreviousSecondLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PreviousWeekCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("PreviousWeekCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PreviousYearCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("PreviousYearCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PreviousYearLabelCaption() As String
        Get
            Return ResourceManager.GetString("PreviousYearLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PrintPreviewOptionsFormCaption() As String
        Get
            Return ResourceManager.GetString("PrintPreviewOptionsFormCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PropertyGridNoDashboardItemGroup() As String
        Get
            Return ResourceManager.GetString("PropertyGridNoDashboardItemGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PropertyGridNoDataMember() As String
        Get
            Return ResourceManager.GetString("PropertyGridNoDataMember", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PropertyGridNoDataSource() As String
        Get
            Return ResourceManager.GetString("PropertyGridNoDataSource", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PropertyGridParametersLookUpDynamicList() As String
        Get
            Return ResourceManager.GetString("PropertyGridParametersLookUpDynamicList", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PropertyGridParametersLookUpStaticList() As String
        Get
            Return ResourceManager.GetString("PropertyGridParametersLookUpStaticList", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PropertyGridParametersValueNull() As String
        Get
            Return ResourceManager.GetString("PropertyGridParametersValueNull", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PropertyGridParametersValueSelectAllValues() As String
        Get
            Return ResourceManager.GetString("PropertyGridParametersValueSelectAllValues", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QuarterLabelCaption() As String
        Get
            Return ResourceManager.GetString("QuarterLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QuartersLabelCaption() As String
        Get
            Return ResourceManager.GetString("QuartersLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QuarterToDateLabelCaption() As String
        Get
            Return ResourceManager.GetString("QuarterToDateLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QuarterToDateTimePeriodCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("QuarterToDateTimePeriodCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeEditorControlBetweenValidateMessage() As String
        Get
            Return ResourceManager.GetString("RangeEditorControlBetweenValidateMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeEditorControlGreaterValidateMessage() As String
        Get
            Return ResourceManager.GetString("RangeEditorControlGreaterValidateMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeEditorControlLessValidateMessage() As String
        Get
            Return ResourceManager.GetString("RangeEditorControlLessValidateMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeFilterCalculationAlongArgument() As String
        Get
            Return ResourceManager.GetString("RangeFilterCalculationAlongArgument", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeFilterCalculationAlongArgumentAndSeries() As String
        Get
            Return ResourceManager.GetString("RangeFilterCalculationAlongArgumentAndSeries", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeFilterCalculationAlongSeries() As String
        Get
            Return ResourceManager.GetString("RangeFilterCalculationAlongSeries", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeFilterCalculationAlongSeriesAndArgument() As String
        Get
            Return ResourceManager.GetString("RangeFilterCalculationAlongSeriesAndArgument", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeFilterCustomDateTimePeriodCaption() As String
        Get
            Return ResourceManager.GetString("RangeFilterCustomDateTimePeriodCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeFilterCustomDateTimePeriodDescription() As String
        Get
            Return ResourceManager.GetString("RangeFilterCustomDateTimePeriodDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeFilterEditDateTimePeriodsCaption() As String
        Get
            Return ResourceManager.GetString("RangeFilterEditDateTimePeriodsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeFilterEditDateTimePeriodsDescription() As String
        Get
            Return ResourceManager.GetString("RangeFilterEditDateTimePeriodsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeFilterEditDateTimePeriodsRibbonCaption() As String
        Get
            Return ResourceManager.GetString("RangeFilterEditDateTimePeriodsRibbonCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientBlueGreen() As String
        Get
            Return ResourceManager.GetString("RangeGradientBlueGreen", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientBlueRed() As String
        Get
            Return ResourceManager.GetString("RangeGradientBlueRed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientBlueWhite() As String
        Get
            Return ResourceManager.GetString("RangeGradientBlueWhite", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientBlueWhiteGreen() As String
        Get
            Return ResourceManager.GetString("RangeGradientBlueWhiteGreen", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientBlueWhiteRed() As String
        Get
            Return ResourceManager.GetString("RangeGradientBlueWhiteRed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientBlueYellow() As String
        Get
            Return ResourceManager.GetString("RangeGradientBlueYellow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientBlueYellowGreen() As String
        Get
            Return ResourceManager.GetString("RangeGradientBlueYellowGreen", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientBlueYellowRed() As String
        Get
            Return ResourceManager.GetString("RangeGradientBlueYellowRed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientDescription() As String
        Get
            Return ResourceManager.GetString("RangeGradientDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientGreenBlue() As String
        Get
            Return ResourceManager.GetString("RangeGradientGreenBlue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientGreenWhite() As String
        Get
            Return ResourceManager.GetString("RangeGradientGreenWhite", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientGreenWhiteBlue() As String
        Get
            Return ResourceManager.GetString("RangeGradientGreenWhiteBlue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientGreenWhiteRed() As String
        Get
            Return ResourceManager.GetString("RangeGradientGreenWhiteRed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientGreenYellow() As String
        Get
            Return ResourceManager.GetString("RangeGradientGreenYellow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientGreenYellowBlue() As String
        Get
            Return ResourceManager.GetString("RangeGradientGreenYellowBlue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientGreenYellowRed() As String
        Get
            Return ResourceManager.GetString("RangeGradientGreenYellowRed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientRedBlue() As String
        Get
            Return ResourceManager.GetString("RangeGradientRedBlue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientRedWhite() As String
        Get
            Return ResourceManager.GetString("RangeGradientRedWhite", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientRedWhiteBlue() As String
        Get
            Return ResourceManager.GetString("RangeGradientRedWhiteBlue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientRedWhiteGreen() As String
        Get
            Return ResourceManager.GetString("RangeGradientRedWhiteGreen", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientRedYellow() As String
        Get
            Return ResourceManager.GetString("RangeGradientRedYellow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientRedYellowBlue() As String
        Get
            Return ResourceManager.GetString("RangeGradientRedYellowBlue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientRedYellowGreen() As String
        Get
            Return ResourceManager.GetString("RangeGradientRedYellowGreen", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientWhiteBlue() As String
        Get
            Return ResourceManager.GetString("RangeGradientWhiteBlue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientWhiteGreen() As String
        Get
            Return ResourceManager.GetString("RangeGradientWhiteGreen", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientWhiteRed() As String
        Get
            Return ResourceManager.GetString("RangeGradientWhiteRed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientYellowBlue() As String
        Get
            Return ResourceManager.GetString("RangeGradientYellowBlue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientYellowGreen() As String
        Get
            Return ResourceManager.GetString("RangeGradientYellowGreen", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeGradientYellowRed() As String
        Get
            Return ResourceManager.GetString("RangeGradientYellowRed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetColorsPaleRedGreen() As String
        Get
            Return ResourceManager.GetString("RangeSetColorsPaleRedGreen", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetColorsPaleRedGreenBlue() As String
        Get
            Return ResourceManager.GetString("RangeSetColorsPaleRedGreenBlue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetColorsPaleRedOrangeYellowGreenBlue() As String
        Get
            Return ResourceManager.GetString("RangeSetColorsPaleRedOrangeYellowGreenBlue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetColorsPaleRedYellowGreenBlue() As String
        Get
            Return ResourceManager.GetString("RangeSetColorsPaleRedYellowGreenBlue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetColorsRedGreen() As String
        Get
            Return ResourceManager.GetString("RangeSetColorsRedGreen", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetColorsRedGreenBlue() As String
        Get
            Return ResourceManager.GetString("RangeSetColorsRedGreenBlue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetColorsRedOrangeYellowGreenBlue() As String
        Get
            Return ResourceManager.GetString("RangeSetColorsRedOrangeYellowGreenBlue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetColorsRedYellowGreenBlue() As String
        Get
            Return ResourceManager.GetString("RangeSetColorsRedYellowGreenBlue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetDescription() As String
        Get
            Return ResourceManager.GetString("RangeSetDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetIconArrowsColored() As String
        Get
            Return ResourceManager.GetString("RangeSetIconArrowsColored", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetIconArrowsGray() As String
        Get
            Return ResourceManager.GetString("RangeSetIconArrowsGray", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetIconBars() As String
        Get
            Return ResourceManager.GetString("RangeSetIconBars", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetIconBoxes() As String
        Get
            Return ResourceManager.GetString("RangeSetIconBoxes", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetIconCircles() As String
        Get
            Return ResourceManager.GetString("RangeSetIconCircles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetIconCirclesRedToBlack() As String
        Get
            Return ResourceManager.GetString("RangeSetIconCirclesRedToBlack", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetIconFlags() As String
        Get
            Return ResourceManager.GetString("RangeSetIconFlags", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetIconPositiveNegativeTriangles() As String
        Get
            Return ResourceManager.GetString("RangeSetIconPositiveNegativeTriangles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetIconQuarters() As String
        Get
            Return ResourceManager.GetString("RangeSetIconQuarters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetIconSigns() As String
        Get
            Return ResourceManager.GetString("RangeSetIconSigns", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetIconStars() As String
        Get
            Return ResourceManager.GetString("RangeSetIconStars", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetIconSymbolsCircled() As String
        Get
            Return ResourceManager.GetString("RangeSetIconSymbolsCircled", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetIconSymbolsUncircled() As String
        Get
            Return ResourceManager.GetString("RangeSetIconSymbolsUncircled", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetIconTrafficLights() As String
        Get
            Return ResourceManager.GetString("RangeSetIconTrafficLights", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RangeSetIconTriangles() As String
        Get
            Return ResourceManager.GetString("RangeSetIconTriangles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RankOrderAscending() As String
        Get
            Return ResourceManager.GetString("RankOrderAscending", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RankOrderDescending() As String
        Get
            Return ResourceManager.GetString("RankOrderDescending", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RankTypeCompetition() As String
        Get
            Return ResourceManager.GetString("RankTypeCompetition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RankTypeDense() As String
        Get
            Return ResourceManager.GetString("RankTypeDense", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RankTypeModified() As String
        Get
            Return ResourceManager.GetString("RankTypeModified", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RankTypePercentile() As String
        Get
            Return ResourceManager.GetString("RankTypePercentile", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RankTypeUnique() As String
        Get
            Return ResourceManager.GetString("RankTypeUnique", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RecentBarButtonItemClearFilesCommand() As String
        Get
            Return ResourceManager.GetString("RecentBarButtonItemClearFilesCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RecentBarButtonItemClearFoldersCommand() As String
        Get
            Return ResourceManager.GetString("RecentBarButtonItemClearFoldersCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RecentBarButtonItemOpenCommand() As String
        Get
            Return ResourceManager.GetString("RecentBarButtonItemOpenCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RecentBarButtonItemPinCommand() As String
        Get
            Return ResourceManager.GetString("RecentBarButtonItemPinCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RecentBarButtonItemRemoveCommand() As String
        Get
            Return ResourceManager.GetString("RecentBarButtonItemRemoveCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RecentBarButtonItemUnpinCommand() As String
        Get
            Return ResourceManager.GetString("RecentBarButtonItemUnpinCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RecentDashboardsCaption() As String
        Get
            Return ResourceManager.GetString("RecentDashboardsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RecentItemsMenuEmptyText() As String
        Get
            Return ResourceManager.GetString("RecentItemsMenuEmptyText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RedoText() As String
        Get
            Return ResourceManager.GetString("RedoText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RemoveGridColumnTotalBarItemCaption() As String
        Get
            Return ResourceManager.GetString("RemoveGridColumnTotalBarItemCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RenameDataSourceFormCaption() As String
        Get
            Return ResourceManager.GetString("RenameDataSourceFormCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RenameFederationQueryFormCaption() As String
        Get
            Return ResourceManager.GetString("RenameFederationQueryFormCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RenameMongoDBQueryFormCaption() As String
        Get
            Return ResourceManager.GetString("RenameMongoDBQueryFormCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RenameQueryFormCaption() As String
        Get
            Return ResourceManager.GetString("RenameQueryFormCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ResetGridColumnsWidthMenuItemCaption() As String
        Get
            Return ResourceManager.GetString("ResetGridColumnsWidthMenuItemCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ResetGridColumnsWidthMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("ResetGridColumnsWidthMenuItemDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupChartLayoutCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupChartLayoutCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupChartLegendPositionCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupChartLegendPositionCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupChartSeriesTypeCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupChartSeriesTypeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupColoringCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupColoringCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupCommonCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupCommonCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupContentArrangementCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupContentArrangementCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupDashboardCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupDashboardCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupDataExtract() As String
        Get
            Return ResourceManager.GetString("RibbonGroupDataExtract", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupDataSource() As String
        Get
            Return ResourceManager.GetString("RibbonGroupDataSource", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupDataSourceCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupDataSourceCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupDateFilterInteractivityCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupDateFilterInteractivityCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupDateFilterLayoutCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupDateFilterLayoutCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupDesign() As String
        Get
            Return ResourceManager.GetString("RibbonGroupDesign", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupElementItemPropertiesCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupElementItemPropertiesCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupExtractSource() As String
        Get
            Return ResourceManager.GetString("RibbonGroupExtractSource", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupFederationDataSourceQuery() As String
        Get
            Return ResourceManager.GetString("RibbonGroupFederationDataSourceQuery", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupFileCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupFileCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupFilterElementTypeCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupFilterElementTypeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupFiltering() As String
        Get
            Return ResourceManager.GetString("RibbonGroupFiltering", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupFilteringCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupFilteringCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupGaugeLabelsCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupGaugeLabelsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupGaugeStyleCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupGaugeStyleCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupGeoPointMapClusterizationCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupGeoPointMapClusterizationCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupGridCellsCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupGridCellsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupGridColumnWidthModeCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupGridColumnWidthModeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupGridLayoutCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupGridLayoutCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupGridStyleCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupGridStyleCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupGroupsCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupGroupsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupHistoryCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupHistoryCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupHome() As String
        Get
            Return ResourceManager.GetString("RibbonGroupHome", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupImageAlignmentCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupImageAlignmentCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupImageOpenCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupImageOpenCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupImageSizeModeCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupImageSizeModeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupInsertCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupInsertCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupInteractivityCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupInteractivityCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupInteractivitySettingsCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupInteractivitySettingsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupItemsCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupItemsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupMapCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupMapCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupMapLegendPositionCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupMapLegendPositionCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupMapNavigationCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupMapNavigationCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupMapShapefileCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupMapShapefileCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupMapShapeLabelsAttributeCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupMapShapeLabelsAttributeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupMongoDBDataSourceQuery() As String
        Get
            Return ResourceManager.GetString("RibbonGroupMongoDBDataSourceQuery", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupPieLabelsCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupPieLabelsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupPieMapOptionsCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupPieMapOptionsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupPieStyleCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupPieStyleCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupPivotInitialStateCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupPivotInitialStateCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupPivotLayoutCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupPivotLayoutCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupRangeFilterInteractivityCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupRangeFilterInteractivityCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupRangeFilterSeriesTypeCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupRangeFilterSeriesTypeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupScatterChartLabelsCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupScatterChartLabelsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupSkinPaletteGallery() As String
        Get
            Return ResourceManager.GetString("RibbonGroupSkinPaletteGallery", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupSkinsCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupSkinsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupSqlDataSourceQuery() As String
        Get
            Return ResourceManager.GetString("RibbonGroupSqlDataSourceQuery", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupTabContainersCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupTabContainersCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupTabPageLayoutCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupTabPageLayoutCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupTabPagesCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupTabPagesCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupTargetDimensions() As String
        Get
            Return ResourceManager.GetString("RibbonGroupTargetDimensions", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupTextBoxEditingCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupTextBoxEditingCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupTreemapLabelsCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupTreemapLabelsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupTreemapLayoutCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupTreemapLayoutCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupTreeViewLayoutCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupTreeViewLayoutCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupView() As String
        Get
            Return ResourceManager.GetString("RibbonGroupView", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGroupWeightedLegendPositionCaption() As String
        Get
            Return ResourceManager.GetString("RibbonGroupWeightedLegendPositionCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryBubbleMapToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryBubbleMapToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryCardsToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryCardsToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryChartToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryChartToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryChoroplethMapToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryChoroplethMapToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryCustomItemToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryCustomItemToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryDateFilterToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryDateFilterToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryDefaultCustomItemToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryDefaultCustomItemToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryFilterElementToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryFilterElementToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryGaugesToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryGaugesToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryGeoPointMapToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryGeoPointMapToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryGridToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryGridToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryGroupToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryGroupToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryImageToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryImageToolsName", resourceCulture)
        End Get
    End Property
End Class
