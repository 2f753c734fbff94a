Option Strict Off
Option Explicit On

Partial Public Class DashboardWin

    Inherits Object

    Public Shared ReadOnly Property HistoryItemTreemapTileTooltipContentType() As String
        Get
            Return ResourceManager.GetString("HistoryItemTreemapTileTooltipContentType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property HistoryItemTreeViewAutoExpandChanged() As String
        Get
            Return ResourceManager.GetString("HistoryItemTreeViewAutoExpandChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property HistoryItemUseGlobalColorsDisable() As String
        Get
            Return ResourceManager.GetString("HistoryItemUseGlobalColorsDisable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property HistoryItemUseGlobalColorsEnable() As String
        Get
            Return ResourceManager.GetString("HistoryItemUseGlobalColorsEnable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property HourLabelCaption() As String
        Get
            Return ResourceManager.GetString("HourLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property HoursLabelCaption() As String
        Get
            Return ResourceManager.GetString("HoursLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ImageCorruptedMessage() As String
        Get
            Return ResourceManager.GetString("ImageCorruptedMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ImageFileCorruptedMessage() As String
        Get
            Return ResourceManager.GetString("ImageFileCorruptedMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ImageGeneralExceptionMessage() As String
        Get
            Return ResourceManager.GetString("ImageGeneralExceptionMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ImageNotFoundMessage() As String
        Get
            Return ResourceManager.GetString("ImageNotFoundMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ImageWrongFormatMessage() As String
        Get
            Return ResourceManager.GetString("ImageWrongFormatMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IncludeCurrentDayCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("IncludeCurrentDayCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IncludeCurrentHourCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("IncludeCurrentHourCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IncludeCurrentMinuteCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("IncludeCurrentMinuteCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IncludeCurrentMonthCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("IncludeCurrentMonthCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IncludeCurrentQuarterCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("IncludeCurrentQuarterCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IncludeCurrentSecondCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("IncludeCurrentSecondCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IncludeCurrentWeekCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("IncludeCurrentWeekCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IncludeCurrentYearCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("IncludeCurrentYearCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IntersectionLevelColumnCaption() As String
        Get
            Return ResourceManager.GetString("IntersectionLevelColumnCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IntersectionLevelModeAll() As String
        Get
            Return ResourceManager.GetString("IntersectionLevelModeAll", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IntersectionLevelModeAuto() As String
        Get
            Return ResourceManager.GetString("IntersectionLevelModeAuto", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IntersectionLevelModeCaption() As String
        Get
            Return ResourceManager.GetString("IntersectionLevelModeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IntersectionLevelModeFirst() As String
        Get
            Return ResourceManager.GetString("IntersectionLevelModeFirst", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IntersectionLevelModeLast() As String
        Get
            Return ResourceManager.GetString("IntersectionLevelModeLast", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IntersectionLevelModeSpecific() As String
        Get
            Return ResourceManager.GetString("IntersectionLevelModeSpecific", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property IntersectionLevelRowCaption() As String
        Get
            Return ResourceManager.GetString("IntersectionLevelRowCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LabelSourceFieldsText() As String
        Get
            Return ResourceManager.GetString("LabelSourceFieldsText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LabelTargetFieldsText() As String
        Get
            Return ResourceManager.GetString("LabelTargetFieldsText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LastDaysLabelCaption() As String
        Get
            Return ResourceManager.GetString("LastDaysLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LastHoursLabelCaption() As String
        Get
            Return ResourceManager.GetString("LastHoursLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LastMinutesLabelCaption() As String
        Get
            Return ResourceManager.GetString("LastMinutesLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LastMonthsLabelCaption() As String
        Get
            Return ResourceManager.GetString("LastMonthsLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LastNDateTimePeriodsCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("LastNDateTimePeriodsCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LastNPeriodsCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("LastNPeriodsCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LastQuartersLabelCaption() As String
        Get
            Return ResourceManager.GetString("LastQuartersLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LastSecondsLabelCaption() As String
        Get
            Return ResourceManager.GetString("LastSecondsLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LastYearsLabelCaption() As String
        Get
            Return ResourceManager.GetString("LastYearsLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LocalColorSchemeEditFormCaption() As String
        Get
            Return ResourceManager.GetString("LocalColorSchemeEditFormCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapBottomCenterHorizontalLegendPosition() As String
        Get
            Return ResourceManager.GetString("MapBottomCenterHorizontalLegendPosition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapBottomCenterVerticalLegendPosition() As String
        Get
            Return ResourceManager.GetString("MapBottomCenterVerticalLegendPosition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapBottomCenterWeightedLegendPosition() As String
        Get
            Return ResourceManager.GetString("MapBottomCenterWeightedLegendPosition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapBottomLeftHorizontalLegendPosition() As String
        Get
            Return ResourceManager.GetString("MapBottomLeftHorizontalLegendPosition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapBottomLeftVerticalLegendPosition() As String
        Get
            Return ResourceManager.GetString("MapBottomLeftVerticalLegendPosition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapBottomLeftWeightedLegendPosition() As String
        Get
            Return ResourceManager.GetString("MapBottomLeftWeightedLegendPosition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapBottomRightHorizontalLegendPosition() As String
        Get
            Return ResourceManager.GetString("MapBottomRightHorizontalLegendPosition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapBottomRightVerticalLegendPosition() As String
        Get
            Return ResourceManager.GetString("MapBottomRightVerticalLegendPosition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapBottomRightWeightedLegendPosition() As String
        Get
            Return ResourceManager.GetString("MapBottomRightWeightedLegendPosition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapGalleryHorizontalGroupCaption() As String
        Get
            Return ResourceManager.GetString("MapGalleryHorizontalGroupCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapGalleryVerticalGroupCaption() As String
        Get
            Return ResourceManager.GetString("MapGalleryVerticalGroupCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapLayerOptionsResetCustomScale() As String
        Get
            Return ResourceManager.GetString("MapLayerOptionsResetCustomScale", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapShapeNoneAttribute() As String
        Get
            Return ResourceManager.GetString("MapShapeNoneAttribute", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapTopCenterHorizontalLegendPosition() As String
        Get
            Return ResourceManager.GetString("MapTopCenterHorizontalLegendPosition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapTopCenterVerticalLegendPosition() As String
        Get
            Return ResourceManager.GetString("MapTopCenterVerticalLegendPosition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapTopCenterWeightedLegendPosition() As String
        Get
            Return ResourceManager.GetString("MapTopCenterWeightedLegendPosition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapTopLeftHorizontalLegendPosition() As String
        Get
            Return ResourceManager.GetString("MapTopLeftHorizontalLegendPosition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapTopLeftVerticalLegendPosition() As String
        Get
            Return ResourceManager.GetString("MapTopLeftVerticalLegendPosition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapTopLeftWeightedLegendPosition() As String
        Get
            Return ResourceManager.GetString("MapTopLeftWeightedLegendPosition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapTopRightHorizontalLegendPosition() As String
        Get
            Return ResourceManager.GetString("MapTopRightHorizontalLegendPosition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapTopRightVerticalLegendPosition() As String
        Get
            Return ResourceManager.GetString("MapTopRightVerticalLegendPosition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MapTopRightWeightedLegendPosition() As String
        Get
            Return ResourceManager.GetString("MapTopRightWeightedLegendPosition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuApplyAutoColors() As String
        Get
            Return ResourceManager.GetString("MenuApplyAutoColors", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCalculation() As String
        Get
            Return ResourceManager.GetString("MenuCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuColorBy() As String
        Get
            Return ResourceManager.GetString("MenuColorBy", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuDateTimeFormatFormat() As String
        Get
            Return ResourceManager.GetString("MenuDateTimeFormatFormat", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuDimensionSortBy() As String
        Get
            Return ResourceManager.GetString("MenuDimensionSortBy", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuFormatRulesAdd() As String
        Get
            Return ResourceManager.GetString("MenuFormatRulesAdd", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuMore() As String
        Get
            Return ResourceManager.GetString("MenuMore", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuPredefinedRanges() As String
        Get
            Return ResourceManager.GetString("MenuPredefinedRanges", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuRemoveAllColors() As String
        Get
            Return ResourceManager.GetString("MenuRemoveAllColors", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuRemoveColor() As String
        Get
            Return ResourceManager.GetString("MenuRemoveColor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuResetAllColors() As String
        Get
            Return ResourceManager.GetString("MenuResetAllColors", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuResetColor() As String
        Get
            Return ResourceManager.GetString("MenuResetColor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuRetainAllColors() As String
        Get
            Return ResourceManager.GetString("MenuRetainAllColors", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuRetainColor() As String
        Get
            Return ResourceManager.GetString("MenuRetainColor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageAmbiguousFieldsCaptions() As String
        Get
            Return ResourceManager.GetString("MessageAmbiguousFieldsCaptions", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageBoxConfirmationTitle() As String
        Get
            Return ResourceManager.GetString("MessageBoxConfirmationTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageBoxErrorTitle() As String
        Get
            Return ResourceManager.GetString("MessageBoxErrorTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageBoxWarningTitle() As String
        Get
            Return ResourceManager.GetString("MessageBoxWarningTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageCollectionTypesNotSupported() As String
        Get
            Return ResourceManager.GetString("MessageCollectionTypesNotSupported", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageColorSchemeValueAlreadyExists() As String
        Get
            Return ResourceManager.GetString("MessageColorSchemeValueAlreadyExists", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageColorSchemeValueAlreadyExistsCaption() As String
        Get
            Return ResourceManager.GetString("MessageColorSchemeValueAlreadyExistsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageColorTableAlreadyExists() As String
        Get
            Return ResourceManager.GetString("MessageColorTableAlreadyExists", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageColorTableAlreadyExistsCaption() As String
        Get
            Return ResourceManager.GetString("MessageColorTableAlreadyExistsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageConfirmUnpinnedItemsRemove() As String
        Get
            Return ResourceManager.GetString("MessageConfirmUnpinnedItemsRemove", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageCouldNotLoadObjectDatasource() As String
        Get
            Return ResourceManager.GetString("MessageCouldNotLoadObjectDatasource", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageCouldNotLoadShapeItem() As String
        Get
            Return ResourceManager.GetString("MessageCouldNotLoadShapeItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageDashboardLocked() As String
        Get
            Return ResourceManager.GetString("MessageDashboardLocked", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageDataProcessingModeChanging() As String
        Get
            Return ResourceManager.GetString("MessageDataProcessingModeChanging", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageEmptyCalculatedFieldsList() As String
        Get
            Return ResourceManager.GetString("MessageEmptyCalculatedFieldsList", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageEmptyDrillDownValue() As String
        Get
            Return ResourceManager.GetString("MessageEmptyDrillDownValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageEmptyExpression() As String
        Get
            Return ResourceManager.GetString("MessageEmptyExpression", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageEmptyPeriodName() As String
        Get
            Return ResourceManager.GetString("MessageEmptyPeriodName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageExternalDashboardItem() As String
        Get
            Return ResourceManager.GetString("MessageExternalDashboardItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageFileNotFound() As String
        Get
            Return ResourceManager.GetString("MessageFileNotFound", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageIncorrectGridBestFitMaxRowCountValue() As String
        Get
            Return ResourceManager.GetString("MessageIncorrectGridBestFitMaxRowCountValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageInteractivityDashboardItemNotFound() As String
        Get
            Return ResourceManager.GetString("MessageInteractivityDashboardItemNotFound", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageInteractivityDataDashboardItemRequired() As String
        Get
            Return ResourceManager.GetString("MessageInteractivityDataDashboardItemRequired", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageInteractivityOperationNotAvailable() As String
        Get
            Return ResourceManager.GetString("MessageInteractivityOperationNotAvailable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageInteractivityRangeFilterRequired() As String
        Get
            Return ResourceManager.GetString("MessageInteractivityRangeFilterRequired", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageInvalidCalculatedFieldExpression() As String
        Get
            Return ResourceManager.GetString("MessageInvalidCalculatedFieldExpression", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageNewColorTableDialogSwitchingDataSource() As String
        Get
            Return ResourceManager.GetString("MessageNewColorTableDialogSwitchingDataSource", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageNewColorTableDialogSwitchingDataSourceCaption() As String
        Get
            Return ResourceManager.GetString("MessageNewColorTableDialogSwitchingDataSourceCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageNullDashboard() As String
        Get
            Return ResourceManager.GetString("MessageNullDashboard", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageServerFailedCalculatedFields() As String
        Get
            Return ResourceManager.GetString("MessageServerFailedCalculatedFields", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageSummaryCalculatedFieldInDimension() As String
        Get
            Return ResourceManager.GetString("MessageSummaryCalculatedFieldInDimension", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MinuteLabelCaption() As String
        Get
            Return ResourceManager.GetString("MinuteLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MinutesLabelCaption() As String
        Get
            Return ResourceManager.GetString("MinutesLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MonthLabelCaption() As String
        Get
            Return ResourceManager.GetString("MonthLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MonthsLabelCaption() As String
        Get
            Return ResourceManager.GetString("MonthsLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MonthToDateLabelCaption() As String
        Get
            Return ResourceManager.GetString("MonthToDateLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MonthToDateTimePeriodCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("MonthToDateTimePeriodCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextDateTimePeriodCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("NextDateTimePeriodCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextDaysLabelCaption() As String
        Get
            Return ResourceManager.GetString("NextDaysLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextHourCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("NextHourCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextHourLabelCaption() As String
        Get
            Return ResourceManager.GetString("NextHourLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextHoursLabelCaption() As String
        Get
            Return ResourceManager.GetString("NextHoursLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextMinuteCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("NextMinuteCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextMinuteLabelCaption() As String
        Get
            Return ResourceManager.GetString("NextMinuteLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextMinutesLabelCaption() As String
        Get
            Return ResourceManager.GetString("NextMinutesLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextMonthCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("NextMonthCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextMonthLabelCaption() As String
        Get
            Return ResourceManager.GetString("NextMonthLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextMonthsLabelCaption() As String
        Get
            Return ResourceManager.GetString("NextMonthsLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextNDateTimePeriodsCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("NextNDateTimePeriodsCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextNPeriodsCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("NextNPeriodsCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextQuarterCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("NextQuarterCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextQuarterLabelCaption() As String
        Get
            Return ResourceManager.GetString("NextQuarterLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextQuartersLabelCaption() As String
        Get
            Return ResourceManager.GetString("NextQuartersLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextSecondCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("NextSecondCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextSecondLabelCaption() As String
        Get
            Return ResourceManager.GetString("NextSecondLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextSecondsLabelCaption() As String
        Get
            Return ResourceManager.GetString("NextSecondsLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextWeekCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("NextWeekCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextYearCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("NextYearCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextYearLabelCaption() As String
        Get
            Return ResourceManager.GetString("NextYearLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NextYearsLabelCaption() As String
        Get
            Return ResourceManager.GetString("NextYearsLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NoDataSourcesForDataFederationMessage() As String
        Get
            Return ResourceManager.GetString("NoDataSourcesForDataFederationMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NoXPOClassesForXPODataSourceMessage() As String
        Get
            Return ResourceManager.GetString("NoXPOClassesForXPODataSourceMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NumericFormatFormatTypeAutoCaption() As String
        Get
            Return ResourceManager.GetString("NumericFormatFormatTypeAutoCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NumericFormatFormatTypeCurrencyCaption() As String
        Get
            Return ResourceManager.GetString("NumericFormatFormatTypeCurrencyCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NumericFormatFormatTypeGeneralCaption() As String
        Get
            Return ResourceManager.GetString("NumericFormatFormatTypeGeneralCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NumericFormatFormatTypeNumberCaption() As String
        Get
            Return ResourceManager.GetString("NumericFormatFormatTypeNumberCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NumericFormatFormatTypePercentCaption() As String
        Get
            Return ResourceManager.GetString("NumericFormatFormatTypePercentCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NumericFormatFormatTypeScientificCaption() As String
        Get
            Return ResourceManager.GetString("NumericFormatFormatTypeScientificCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NumericFormatUnitAutoCaption() As String
        Get
            Return ResourceManager.GetString("NumericFormatUnitAutoCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NumericFormatUnitBillionsCaption() As String
        Get
            Return ResourceManager.GetString("NumericFormatUnitBillionsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NumericFormatUnitMillionsCaption() As String
        Get
            Return ResourceManager.GetString("NumericFormatUnitMillionsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NumericFormatUnitOnesCaption() As String
        Get
            Return ResourceManager.GetString("NumericFormatUnitOnesCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NumericFormatUnitThousandsCaption() As String
        Get
            Return ResourceManager.GetString("NumericFormatUnitThousandsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ParameterFormCaption() As String
        Get
            Return ResourceManager.GetString("ParameterFormCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ParameterFormPassNullNotAvailable() As String
        Get
            Return ResourceManager.GetString("ParameterFormPassNullNotAvailable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodLastFiveYears() As String
        Get
            Return ResourceManager.GetString("PeriodLastFiveYears", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodLastMonth() As String
        Get
            Return ResourceManager.GetString("PeriodLastMonth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodLastNinetyDays() As String
        Get
            Return ResourceManager.GetString("PeriodLastNinetyDays", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodLastQuarter() As String
        Get
            Return ResourceManager.GetString("PeriodLastQuarter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodLastSevenDays() As String
        Get
            Return ResourceManager.GetString("PeriodLastSevenDays", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodLastSixMonth() As String
        Get
            Return ResourceManager.GetString("PeriodLastSixMonth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodLastSixtyDays() As String
        Get
            Return ResourceManager.GetString("PeriodLastSixtyDays", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodLastSixtyMinutes() As String
        Get
            Return ResourceManager.GetString("PeriodLastSixtyMinutes", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodLastSixtySeconds() As String
        Get
            Return ResourceManager.GetString("PeriodLastSixtySeconds", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodLastThirtyDays() As String
        Get
            Return ResourceManager.GetString("PeriodLastThirtyDays", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodLastThreeMonth() As String
        Get
            Return ResourceManager.GetString("PeriodLastThreeMonth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodLastThreeYears() As String
        Get
            Return ResourceManager.GetString("PeriodLastThreeYears", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodLastTwelveMonth() As String
        Get
            Return ResourceManager.GetString("PeriodLastTwelveMonth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodLastTwentyFourHours() As String
        Get
            Return ResourceManager.GetString("PeriodLastTwentyFourHours", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodLastTwoYears() As String
        Get
            Return ResourceManager.GetString("PeriodLastTwoYears", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodLastYear() As String
        Get
            Return ResourceManager.GetString("PeriodLastYear", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodMonthToDate() As String
        Get
            Return ResourceManager.GetString("PeriodMonthToDate", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodNextHour() As String
        Get
            Return ResourceManager.GetString("PeriodNextHour", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodNextMonth() As String
        Get
            Return ResourceManager.GetString("PeriodNextMonth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodNextNinetyDays() As String
        Get
            Return ResourceManager.GetString("PeriodNextNinetyDays", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodNextQuarter() As String
        Get
            Return ResourceManager.GetString("PeriodNextQuarter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodNextSevenDays() As String
        Get
            Return ResourceManager.GetString("PeriodNextSevenDays", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodNextSixtyDays() As String
        Get
            Return ResourceManager.GetString("PeriodNextSixtyDays", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodNextSixtyMinutes() As String
        Get
            Return ResourceManager.GetString("PeriodNextSixtyMinutes", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodNextSixtySeconds() As String
        Get
            Return ResourceManager.GetString("PeriodNextSixtySeconds", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodNextThirtyDays() As String
        Get
            Return ResourceManager.GetString("PeriodNextThirtyDays", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodNextTwentyFourHours() As String
        Get
            Return ResourceManager.GetString("PeriodNextTwentyFourHours", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodNextYear() As String
        Get
            Return ResourceManager.GetString("PeriodNextYear", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodQuarterToDate() As String
        Get
            Return ResourceManager.GetString("PeriodQuarterToDate", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodThisHour() As String
        Get
            Return ResourceManager.GetString("PeriodThisHour", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodThisMinute() As String
        Get
            Return ResourceManager.GetString("PeriodThisMinute", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodThisMonth() As String
        Get
            Return ResourceManager.GetString("PeriodThisMonth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodThisQuarter() As String
        Get
            Return ResourceManager.GetString("PeriodThisQuarter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodThisSecond() As String
        Get
            Return ResourceManager.GetString("PeriodThisSecond", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodThisYear() As String
        Get
            Return ResourceManager.GetString("PeriodThisYear", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodToday() As String
        Get
            Return ResourceManager.GetString("PeriodToday", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PeriodYearToDate() As String
        Get
            Return ResourceManager.GetString("PeriodYearToDate", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PieCalculationAlongArguments() As String
        Get
            Return ResourceManager.GetString("PieCalculationAlongArguments", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PieCalculationAlongArgumentsAndSeries() As String
        Get
            Return ResourceManager.GetString("PieCalculationAlongArgumentsAndSeries", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PieCalculationAlongSeries() As String
        Get
            Return ResourceManager.GetString("PieCalculationAlongSeries", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PieCalculationAlongSeriesAndArguments() As String
        Get
            Return ResourceManager.GetString("PieCalculationAlongSeriesAndArguments", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotCalculationAlongColumns() As String
        Get
            Return ResourceManager.GetString("PivotCalculationAlongColumns", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotCalculationAlongColumnsAndRows() As String
        Get
            Return ResourceManager.GetString("PivotCalculationAlongColumnsAndRows", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotCalculationAlongGroupsInColumns() As String
        Get
            Return ResourceManager.GetString("PivotCalculationAlongGroupsInColumns", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotCalculationAlongGroupsInColumnsAndRows() As String
        Get
            Return ResourceManager.GetString("PivotCalculationAlongGroupsInColumnsAndRows", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotCalculationAlongGroupsInRows() As String
        Get
            Return ResourceManager.GetString("PivotCalculationAlongGroupsInRows", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotCalculationAlongGroupsInRowsAndColumns() As String
        Get
            Return ResourceManager.GetString("PivotCalculationAlongGroupsInRowsAndColumns", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotCalculationAlongRows() As String
        Get
            Return ResourceManager.GetString("PivotCalculationAlongRows", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotCalculationAlongRowsAndColumns() As String
        Get
            Return ResourceManager.GetString("PivotCalculationAlongRowsAndColumns", resourceCulture)
        End Get
    End Property

End Class
