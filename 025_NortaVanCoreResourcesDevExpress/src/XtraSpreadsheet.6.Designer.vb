Option Strict Off
Option Explicit On


'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
Partial Public Class XtraSpreadsheet

    Public Shared ReadOnly Property MenuCmd_DataFilterDoesNotContain() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterDoesNotContain", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterDoesNotContainDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterDoesNotContainDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterDoesNotEqual() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterDoesNotEqual", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterDoesNotEqualDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterDoesNotEqualDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterEndsWith() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterEndsWith", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterEndsWithDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterEndsWithDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterEquals() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterEquals", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterEqualsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterEqualsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterGreaterThan() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterGreaterThan", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterGreaterThanDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterGreaterThanDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterGreaterThanOrEqualTo() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterGreaterThanOrEqualTo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterGreaterThanOrEqualToDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterGreaterThanOrEqualToDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterLastMonth() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterLastMonth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterLastMonthDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterLastMonthDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterLastQuarter() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterLastQuarter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterLastQuarterDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterLastQuarterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterLastWeek() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterLastWeek", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterLastWeekDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterLastWeekDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterLastYear() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterLastYear", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterLastYearDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterLastYearDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterLessThan() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterLessThan", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterLessThanDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterLessThanDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterLessThanOrEqualTo() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterLessThanOrEqualTo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterLessThanOrEqualToDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterLessThanOrEqualToDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterMonth() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterMonth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterMonthDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterMonthDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterNextMonth() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterNextMonth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterNextMonthDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterNextMonthDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterNextQuarter() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterNextQuarter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterNextQuarterDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterNextQuarterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterNextWeek() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterNextWeek", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterNextWeekDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterNextWeekDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterNextYear() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterNextYear", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterNextYearDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterNextYearDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterNumberFilters() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterNumberFilters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterNumberFiltersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterNumberFiltersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterQuarter() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterQuarter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterQuarterDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterQuarterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterReApply() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterReApply", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterReApplyDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterReApplyDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterSimple() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterSimple", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterSimpleDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterSimpleDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterTextFilters() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterTextFilters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterTextFiltersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterTextFiltersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterThisMonth() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterThisMonth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterThisMonthDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterThisMonthDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterThisQuarter() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterThisQuarter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterThisQuarterDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterThisQuarterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterThisWeek() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterThisWeek", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterThisWeekDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterThisWeekDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterThisYear() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterThisYear", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterThisYearDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterThisYearDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterToday() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterToday", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterTodayDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterTodayDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterToggle() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterToggle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterToggleDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterToggleDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterTomorrow() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterTomorrow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterTomorrowDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterTomorrowDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterTop10() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterTop10", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterTop10Description() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterTop10Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterYearToDate() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterYearToDate", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterYearToDateDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterYearToDateDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterYesterday() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterYesterday", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataFilterYesterdayDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterYesterdayDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataValidation() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataValidation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataValidationCircleInvalidData() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataValidationCircleInvalidData", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataValidationCircleInvalidDataDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataValidationCircleInvalidDataDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataValidationClearValidationCircle() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataValidationClearValidationCircle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataValidationClearValidationCircleDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataValidationClearValidationCircleDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DataValidationDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataValidationDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DefineNameCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DefineNameCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DefineNameCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DefineNameCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DefineNameCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DefineNameCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DefineNameCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DefineNameCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingFillCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingFillCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingFillCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingFillCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingFillDown() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingFillDown", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingFillDownDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingFillDownDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingFillLeft() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingFillLeft", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingFillLeftDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingFillLeftDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingFillRight() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingFillRight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingFillRightDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingFillRightDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingFillUp() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingFillUp", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingFillUpDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingFillUpDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingFind() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingFind", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingFindAndSelectCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingFindAndSelectCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingFindAndSelectCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingFindAndSelectCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingFindDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingFindDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingMailMergeMasterDetailCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingMailMergeMasterDetailCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingMailMergeMasterDetailCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingMailMergeMasterDetailCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingMergeAndCenterCells() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingMergeAndCenterCells", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingMergeAndCenterCellsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingMergeAndCenterCellsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingMergeCells() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingMergeCells", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingMergeCellsAcross() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingMergeCellsAcross", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingMergeCellsAcrossDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingMergeCellsAcrossDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingMergeCellsCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingMergeCellsCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingMergeCellsCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingMergeCellsCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingMergeCellsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingMergeCellsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingReplace() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingReplace", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingReplaceDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingReplaceDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingSelectComments() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingSelectComments", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingSelectCommentsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingSelectCommentsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingSelectConditionalFormatting() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingSelectConditionalFormatting", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingSelectConditionalFormattingDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingSelectConditionalFormattingDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingSelectConstants() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingSelectConstants", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingSelectConstantsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingSelectConstantsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingSelectDataValidation() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingSelectDataValidation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingSelectDataValidationDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingSelectDataValidationDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingSelectFormulas() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingSelectFormulas", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingSelectFormulasDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingSelectFormulasDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingSortAndFilterCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingSortAndFilterCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingSortAndFilterCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingSortAndFilterCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingUnmergeCells() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingUnmergeCells", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditingUnmergeCellsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditingUnmergeCellsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EndModeStatusBarCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EndModeStatusBarCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FieldListPanelPivotTable() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FieldListPanelPivotTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FieldListPanelPivotTableDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FieldListPanelPivotTableDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FieldSettingsPivotTableContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FieldSettingsPivotTableContextMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatAlignmentBottom() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatAlignmentBottom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatAlignmentBottomDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatAlignmentBottomDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatAlignmentMiddle() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatAlignmentMiddle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatAlignmentMiddleDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatAlignmentMiddleDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatAlignmentTop() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatAlignmentTop", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatAlignmentTopDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatAlignmentTopDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatAllBorders() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatAllBorders", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatAllBordersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatAllBordersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatAsTable() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatAsTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatAsTableDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatAsTableDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatAutoFitColumnWidth() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatAutoFitColumnWidth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatAutoFitColumnWidthDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatAutoFitColumnWidthDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatAutoFitRowHeight() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatAutoFitRowHeight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatAutoFitRowHeightDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatAutoFitRowHeightDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatBorderColor() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatBorderColor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatBorderColorDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatBorderColorDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatBorderLineStyle() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatBorderLineStyle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatBorderLineStyleDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatBorderLineStyleDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatBordersCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatBordersCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatBordersCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatBordersCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatBottomBorder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatBottomBorder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatBottomBorderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatBottomBorderDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatBottomDoubleBorder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatBottomDoubleBorder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatBottomDoubleBorderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatBottomDoubleBorderDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatBottomThickBorder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatBottomThickBorder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatBottomThickBorderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatBottomThickBorderDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatCellsAlignment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatCellsAlignment", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatCellsAlignmentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatCellsAlignmentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatCellsBorder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatCellsBorder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatCellsBorderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatCellsBorderDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatCellsContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatCellsContextMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatCellsContextMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatCellsContextMenuItemDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatCellsFill() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatCellsFill", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatCellsFillDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatCellsFillDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatCellsFont() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatCellsFont", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatCellsFontDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatCellsFontDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatCellsNumber() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatCellsNumber", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatCellsNumberDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatCellsNumberDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatCellsProtection() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatCellsProtection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatCellsProtectionDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatCellsProtectionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatCellStyle() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatCellStyle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatCellStyleDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatCellStyleDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatClearAll() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatClearAll", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatClearAllDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatClearAllDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatClearCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatClearCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatClearCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatClearCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatClearComments() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatClearComments", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatClearCommentsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatClearCommentsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatClearContents() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatClearContents", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatClearContentsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatClearContentsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatClearFormats() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatClearFormats", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatClearFormatsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatClearFormatsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatClearHyperlinks() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatClearHyperlinks", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatClearHyperlinksDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatClearHyperlinksDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatColumnWidth() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatColumnWidth", resourceCulture)
        End Get
    End Property
End Class
