Option Strict Off
Option Explicit On

Partial Public Class XtraSpreadsheet

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingNextMonthTimePeriod() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingNextMonthTimePeriod", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingNextWeekTimePeriod() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingNextWeekTimePeriod", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingNotContainsTextCondition() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingNotContainsTextCondition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingPreviewFormatSet() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingPreviewFormatSet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingPreviewNoFormatSet() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingPreviewNoFormatSet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingSpecialDuplicateCondition() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingSpecialDuplicateCondition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingSpecialUniqueCondition() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingSpecialUniqueCondition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingThisMonthTimePeriod() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingThisMonthTimePeriod", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingThisWeekTimePeriod() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingThisWeekTimePeriod", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingTodayTimePeriod() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingTodayTimePeriod", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingTomorrowTimePeriod() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingTomorrowTimePeriod", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingValueObjectTypeAutomatic() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingValueObjectTypeAutomatic", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingValueObjectTypeFormula() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingValueObjectTypeFormula", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingValueObjectTypeHighestValue() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingValueObjectTypeHighestValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingValueObjectTypeHighestValueItem() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingValueObjectTypeHighestValueItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingValueObjectTypeLowestValue() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingValueObjectTypeLowestValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingValueObjectTypeLowestValueItem() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingValueObjectTypeLowestValueItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingValueObjectTypeNumber() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingValueObjectTypeNumber", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingValueObjectTypePercent() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingValueObjectTypePercent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingValueObjectTypePercentile() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingValueObjectTypePercentile", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingYesterdayTimePeriod() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingYesterdayTimePeriod", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_FormatAllCellsBasedTheirValues() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_FormatAllCellsBasedTheirValues", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_FormatOnlyCellsThatContain() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_FormatOnlyCellsThatContain", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_FormatOnlyTopOrBottomRankedValues() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_FormatOnlyTopOrBottomRankedValues", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_FormatOnlyUniqueOrDuplicateValues() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_FormatOnlyUniqueOrDuplicateValues", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_FormatOnlyValuesThatAreAboveOrBelowAverage() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_FormatOnlyValuesThatAreAboveOrBelowAverage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_LongestBar() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_LongestBar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_MaximumPoint() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_MaximumPoint", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_MidPoint() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_MidPoint", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_MinimumPoint() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_MinimumPoint", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_RankDirectionBottom() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_RankDirectionBottom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_RankDirectionTop() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_RankDirectionTop", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ShortestBar() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ShortestBar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_UseFormulaToDetermineWhichCellsToFormat() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_UseFormulaToDetermineWhichCellsToFormat", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewSpreadsheetMailMergeParameter_Text() As String
        Get
            Return ResourceManager.GetString("NewSpreadsheetMailMergeParameter_Text", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property OptionsPivotTableForm_MissingItemsLimitAutomatic() As String
        Get
            Return ResourceManager.GetString("OptionsPivotTableForm_MissingItemsLimitAutomatic", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property OptionsPivotTableForm_MissingItemsLimitMax() As String
        Get
            Return ResourceManager.GetString("OptionsPivotTableForm_MissingItemsLimitMax", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property OptionsPivotTableForm_MissingItemsLimitNone() As String
        Get
            Return ResourceManager.GetString("OptionsPivotTableForm_MissingItemsLimitNone", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property OptionsPivotTableForm_PageDownThenOver() As String
        Get
            Return ResourceManager.GetString("OptionsPivotTableForm_PageDownThenOver", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property OptionsPivotTableForm_PageOverThenDown() As String
        Get
            Return ResourceManager.GetString("OptionsPivotTableForm_PageOverThenDown", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PageSetupForm_CommentsPrintModeAsDisplayedOnSheet() As String
        Get
            Return ResourceManager.GetString("PageSetupForm_CommentsPrintModeAsDisplayedOnSheet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PageSetupForm_CommentsPrintModeAtEndOfSheet() As String
        Get
            Return ResourceManager.GetString("PageSetupForm_CommentsPrintModeAtEndOfSheet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PageSetupForm_CommentsPrintModeNone() As String
        Get
            Return ResourceManager.GetString("PageSetupForm_CommentsPrintModeNone", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PageSetupForm_ErrorPrintModeBlank() As String
        Get
            Return ResourceManager.GetString("PageSetupForm_ErrorPrintModeBlank", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PageSetupForm_ErrorPrintModeDash() As String
        Get
            Return ResourceManager.GetString("PageSetupForm_ErrorPrintModeDash", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PageSetupForm_ErrorPrintModeDisplayed() As String
        Get
            Return ResourceManager.GetString("PageSetupForm_ErrorPrintModeDisplayed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PageSetupForm_ErrorPrintModeNA() As String
        Get
            Return ResourceManager.GetString("PageSetupForm_ErrorPrintModeNA", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PageSetupForm_PageFirstPageNumberAuto() As String
        Get
            Return ResourceManager.GetString("PageSetupForm_PageFirstPageNumberAuto", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PageSetupForm_PagePrintQualityDpi() As String
        Get
            Return ResourceManager.GetString("PageSetupForm_PagePrintQualityDpi", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotPageFieldAllItemsCaption() As String
        Get
            Return ResourceManager.GetString("PivotPageFieldAllItemsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotPageFieldMultipleItemsCaption() As String
        Get
            Return ResourceManager.GetString("PivotPageFieldMultipleItemsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableCalculatedFieldAndItemForm_Field() As String
        Get
            Return ResourceManager.GetString("PivotTableCalculatedFieldAndItemForm_Field", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableCalculatedFieldAndItemForm_Formula() As String
        Get
            Return ResourceManager.GetString("PivotTableCalculatedFieldAndItemForm_Formula", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableCalculatedFieldAndItemForm_InsertCalculatedField() As String
        Get
            Return ResourceManager.GetString("PivotTableCalculatedFieldAndItemForm_InsertCalculatedField", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableCalculatedFieldAndItemForm_InsertCalculatedItemIn() As String
        Get
            Return ResourceManager.GetString("PivotTableCalculatedFieldAndItemForm_InsertCalculatedItemIn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableGroupFieldForm_Days() As String
        Get
            Return ResourceManager.GetString("PivotTableGroupFieldForm_Days", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableGroupFieldForm_Hours() As String
        Get
            Return ResourceManager.GetString("PivotTableGroupFieldForm_Hours", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableGroupFieldForm_Minutes() As String
        Get
            Return ResourceManager.GetString("PivotTableGroupFieldForm_Minutes", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableGroupFieldForm_Months() As String
        Get
            Return ResourceManager.GetString("PivotTableGroupFieldForm_Months", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableGroupFieldForm_Quarters() As String
        Get
            Return ResourceManager.GetString("PivotTableGroupFieldForm_Quarters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableGroupFieldForm_Seconds() As String
        Get
            Return ResourceManager.GetString("PivotTableGroupFieldForm_Seconds", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableGroupFieldForm_Years() As String
        Get
            Return ResourceManager.GetString("PivotTableGroupFieldForm_Years", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableMoreSortOptionsForm_SortReferenceIsNotValid() As String
        Get
            Return ResourceManager.GetString("PivotTableMoreSortOptionsForm_SortReferenceIsNotValid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableMoreSortOptionsForm_Title() As String
        Get
            Return ResourceManager.GetString("PivotTableMoreSortOptionsForm_Title", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableMoreSortOptionsForm_ValuesInSelectedColumn() As String
        Get
            Return ResourceManager.GetString("PivotTableMoreSortOptionsForm_ValuesInSelectedColumn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableMoreSortOptionsForm_ValuesInSelectedRow() As String
        Get
            Return ResourceManager.GetString("PivotTableMoreSortOptionsForm_ValuesInSelectedRow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableSortOptionsForm_Title() As String
        Get
            Return ResourceManager.GetString("PivotTableSortOptionsForm_Title", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableSortOptionsForms_SortInAscendingOrder() As String
        Get
            Return ResourceManager.GetString("PivotTableSortOptionsForms_SortInAscendingOrder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableSortOptionsForms_SortInDescendingOrder() As String
        Get
            Return ResourceManager.GetString("PivotTableSortOptionsForms_SortInDescendingOrder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableSortOptionsForms_SortTypeManualDescription() As String
        Get
            Return ResourceManager.GetString("PivotTableSortOptionsForms_SortTypeManualDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableSortOptionsForms_SortTypeNonManualByPivotDataFieldDescription() As String
        Get
            Return ResourceManager.GetString("PivotTableSortOptionsForms_SortTypeNonManualByPivotDataFieldDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableSortOptionsForms_SortTypeNonManualByPivotDataFieldUsingValuesInColumnDescription() As String
        Get
            Return ResourceManager.GetString("PivotTableSortOptionsForms_SortTypeNonManualByPivotDataFieldUsingValuesInColumnDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableSortOptionsForms_SortTypeNonManualByPivotDataFieldUsingValuesInRowDescription() As String
        Get
            Return ResourceManager.GetString("PivotTableSortOptionsForms_SortTypeNonManualByPivotDataFieldUsingValuesInRowDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotTableSortOptionsForms_SortTypeNonManualDescription() As String
        Get
            Return ResourceManager.GetString("PivotTableSortOptionsForms_SortTypeNonManualDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Scope_DefinedName() As String
        Get
            Return ResourceManager.GetString("Scope_DefinedName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Scope_ExternalWorkbook() As String
        Get
            Return ResourceManager.GetString("Scope_ExternalWorkbook", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Scope_SheetIndex() As String
        Get
            Return ResourceManager.GetString("Scope_SheetIndex", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Scope_Workbook() As String
        Get
            Return ResourceManager.GetString("Scope_Workbook", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property StatusBarControl_Average() As String
        Get
            Return ResourceManager.GetString("StatusBarControl_Average", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property StatusBarControl_Count() As String
        Get
            Return ResourceManager.GetString("StatusBarControl_Count", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property StatusBarControl_EndMode() As String
        Get
            Return ResourceManager.GetString("StatusBarControl_EndMode", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property StatusBarControl_Maximum() As String
        Get
            Return ResourceManager.GetString("StatusBarControl_Maximum", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property StatusBarControl_Minimum() As String
        Get
            Return ResourceManager.GetString("StatusBarControl_Minimum", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property StatusBarControl_NumericalCount() As String
        Get
            Return ResourceManager.GetString("StatusBarControl_NumericalCount", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property StatusBarControl_Sum() As String
        Get
            Return ResourceManager.GetString("StatusBarControl_Sum", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property StyleName_Normal() As String
        Get
            Return ResourceManager.GetString("StyleName_Normal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TargetFrameDescription_NewWindow() As String
        Get
            Return ResourceManager.GetString("TargetFrameDescription_NewWindow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TargetFrameDescription_ParentFrame() As String
        Get
            Return ResourceManager.GetString("TargetFrameDescription_ParentFrame", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TargetFrameDescription_SameFrame() As String
        Get
            Return ResourceManager.GetString("TargetFrameDescription_SameFrame", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TargetFrameDescription_WholePage() As String
        Get
            Return ResourceManager.GetString("TargetFrameDescription_WholePage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Tooltip_CollapseFormulaBar() As String
        Get
            Return ResourceManager.GetString("Tooltip_CollapseFormulaBar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Tooltip_ExpandFormulaBar() As String
        Get
            Return ResourceManager.GetString("Tooltip_ExpandFormulaBar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Tooltip_FormulaBar() As String
        Get
            Return ResourceManager.GetString("Tooltip_FormulaBar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Tooltip_FormulaBarCancelButton() As String
        Get
            Return ResourceManager.GetString("Tooltip_FormulaBarCancelButton", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Tooltip_FormulaBarFunctionButton() As String
        Get
            Return ResourceManager.GetString("Tooltip_FormulaBarFunctionButton", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Tooltip_FormulaBarOkButton() As String
        Get
            Return ResourceManager.GetString("Tooltip_FormulaBarOkButton", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Tooltip_Hyperlink() As String
        Get
            Return ResourceManager.GetString("Tooltip_Hyperlink", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Tooltip_NameBox() As String
        Get
            Return ResourceManager.GetString("Tooltip_NameBox", resourceCulture)
        End Get
    End Property
End Class
