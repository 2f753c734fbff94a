Partial Public Class DashboardWin

    Public Shared ReadOnly Property RibbonPageCategoryImageUnboundToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryImageUnboundToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryMapToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryMapToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryPieMapToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryPieMapToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryPiesToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryPiesToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryPivotToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryPivotToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryRangeFilterToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryRangeFilterToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryScatterChartToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryScatterChartToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryTabContainerToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryTabContainerToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryTabPageToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryTabPageToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryTextBoxEditorName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryTextBoxEditorName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryTextBoxToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryTextBoxToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageCategoryTreemapToolsName() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryTreemapToolsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageDashboardCaption() As String
        Get
            Return ResourceManager.GetString("RibbonPageDashboardCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageDataCaption() As String
        Get
            Return ResourceManager.GetString("RibbonPageDataCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageImageOptionsCaption() As String
        Get
            Return ResourceManager.GetString("RibbonPageImageOptionsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageLayoutAndStyleCaption() As String
        Get
            Return ResourceManager.GetString("RibbonPageLayoutAndStyleCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageRangeFilterStyleCaption() As String
        Get
            Return ResourceManager.GetString("RibbonPageRangeFilterStyleCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonPageTextBoxFormatCaption() As String
        Get
            Return ResourceManager.GetString("RibbonPageTextBoxFormatCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonTabContainerReorderTabsCaption() As String
        Get
            Return ResourceManager.GetString("RibbonTabContainerReorderTabsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonTileTreemapLabelsCaption() As String
        Get
            Return ResourceManager.GetString("RibbonTileTreemapLabelsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ScatterCalculationAlongArguments() As String
        Get
            Return ResourceManager.GetString("ScatterCalculationAlongArguments", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SecondLabelCaption() As String
        Get
            Return ResourceManager.GetString("SecondLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SecondsLabelCaption() As String
        Get
            Return ResourceManager.GetString("SecondsLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SparklineIndicationModeArea() As String
        Get
            Return ResourceManager.GetString("SparklineIndicationModeArea", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SparklineIndicationModeBar() As String
        Get
            Return ResourceManager.GetString("SparklineIndicationModeBar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SparklineIndicationModeLine() As String
        Get
            Return ResourceManager.GetString("SparklineIndicationModeLine", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SparklineIndicationModeWinLoss() As String
        Get
            Return ResourceManager.GetString("SparklineIndicationModeWinLoss", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SpecifyExtractParametersHeaderDescription() As String
        Get
            Return ResourceManager.GetString("SpecifyExtractParametersHeaderDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property StoreExtractFileHeaderDescription() As String
        Get
            Return ResourceManager.GetString("StoreExtractFileHeaderDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TextBoxEditorDataBindingFieldCaption() As String
        Get
            Return ResourceManager.GetString("TextBoxEditorDataBindingFieldCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TextBoxEditorNoDataItemsToInsertTooltip() As String
        Get
            Return ResourceManager.GetString("TextBoxEditorNoDataItemsToInsertTooltip", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TextBoxEditorRemovedFieldCaption() As String
        Get
            Return ResourceManager.GetString("TextBoxEditorRemovedFieldCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThisDateTimePeriodCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("ThisDateTimePeriodCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThisHourCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("ThisHourCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThisHourLabelCaption() As String
        Get
            Return ResourceManager.GetString("ThisHourLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThisMinuteCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("ThisMinuteCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThisMinuteLabelCaption() As String
        Get
            Return ResourceManager.GetString("ThisMinuteLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThisMonthCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("ThisMonthCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThisMonthLabelCaption() As String
        Get
            Return ResourceManager.GetString("ThisMonthLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThisQuarterCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("ThisQuarterCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThisQuarterLabelCaption() As String
        Get
            Return ResourceManager.GetString("ThisQuarterLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThisSecondCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("ThisSecondCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThisSecondLabelCaption() As String
        Get
            Return ResourceManager.GetString("ThisSecondLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThisWeekCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("ThisWeekCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThisYearCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("ThisYearCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThisYearLabelCaption() As String
        Get
            Return ResourceManager.GetString("ThisYearLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ToDatePeriodCaption() As String
        Get
            Return ResourceManager.GetString("ToDatePeriodCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ToDateTimePeriodCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("ToDateTimePeriodCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TodayCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("TodayCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TomorrowCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("TomorrowCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TooltipChangeDashboardItemDataBinding() As String
        Get
            Return ResourceManager.GetString("TooltipChangeDashboardItemDataBinding", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TooltipChangeDataBinding() As String
        Get
            Return ResourceManager.GetString("TooltipChangeDataBinding", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TooltipGroupByType() As String
        Get
            Return ResourceManager.GetString("TooltipGroupByType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TooltipRefreshFieldList() As String
        Get
            Return ResourceManager.GetString("TooltipRefreshFieldList", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TooltipReloadData() As String
        Get
            Return ResourceManager.GetString("TooltipReloadData", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TooltipSortAscending() As String
        Get
            Return ResourceManager.GetString("TooltipSortAscending", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TooltipSortDescending() As String
        Get
            Return ResourceManager.GetString("TooltipSortDescending", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UndoRedoActionsCount() As String
        Get
            Return ResourceManager.GetString("UndoRedoActionsCount", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UndoRedoSingleAction() As String
        Get
            Return ResourceManager.GetString("UndoRedoSingleAction", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UndoText() As String
        Get
            Return ResourceManager.GetString("UndoText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UpdateDashboardDataCaption() As String
        Get
            Return ResourceManager.GetString("UpdateDashboardDataCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UpdateDataCaption() As String
        Get
            Return ResourceManager.GetString("UpdateDataCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UpdateDataDescription() As String
        Get
            Return ResourceManager.GetString("UpdateDataDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UpdateDataExtractConfirmation() As String
        Get
            Return ResourceManager.GetString("UpdateDataExtractConfirmation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WeekLabelCaption() As String
        Get
            Return ResourceManager.GetString("WeekLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WeightedLegendGalleryGroupCaption() As String
        Get
            Return ResourceManager.GetString("WeightedLegendGalleryGroupCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property XPOIsNotConfiguredMessage() As String
        Get
            Return ResourceManager.GetString("XPOIsNotConfiguredMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property YearLabelCaption() As String
        Get
            Return ResourceManager.GetString("YearLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property YearsLabelCaption() As String
        Get
            Return ResourceManager.GetString("YearsLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property YearToDateLabelCaption() As String
        Get
            Return ResourceManager.GetString("YearToDateLabelCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property YearToDateTimePeriodCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("YearToDateTimePeriodCheckEditCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property YesterdayCheckEditCaption() As String
        Get
            Return ResourceManager.GetString("YesterdayCheckEditCaption", resourceCulture)
        End Get
    End Property
End Class
