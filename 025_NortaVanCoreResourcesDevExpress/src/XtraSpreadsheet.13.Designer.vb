Partial Public Class XtraSpreadsheet

    Public Shared ReadOnly Property Msg_PivotFilterRequiresSecondValue() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFilterRequiresSecondValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFilterRequiresValue() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFilterRequiresValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFilterTop10CountMustBeInteger() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFilterTop10CountMustBeInteger", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFilterValueMustBeBetween() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFilterValueMustBeBetween", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFormulaContainsIllegalFunction() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFormulaContainsIllegalFunction", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFormulaContainsReferences() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFormulaContainsReferences", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotItemNameCannotBeFound() As String
        Get
            Return ResourceManager.GetString("Msg_PivotItemNameCannotBeFound", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotItemOrFieldWithSameNameExist() As String
        Get
            Return ResourceManager.GetString("Msg_PivotItemOrFieldWithSameNameExist", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotPositionalReferences() As String
        Get
            Return ResourceManager.GetString("Msg_PivotPositionalReferences", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotPositionalReferencesUI() As String
        Get
            Return ResourceManager.GetString("Msg_PivotPositionalReferencesUI", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotReferencesToMultipleItemNames() As String
        Get
            Return ResourceManager.GetString("Msg_PivotReferencesToMultipleItemNames", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotReferenceToAnotherField() As String
        Get
            Return ResourceManager.GetString("Msg_PivotReferenceToAnotherField", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableCanNotApplyDataValidation() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableCanNotApplyDataValidation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableCanNotBeBuiltFromEmptyCache() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableCanNotBeBuiltFromEmptyCache", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableCanNotBeChanged() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableCanNotBeChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableCanNotOverlapPivotTable() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableCanNotOverlapPivotTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableCircularReferencesWarning() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableCircularReferencesWarning", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableClearingClarification() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableClearingClarification", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableConsolidationRestricted() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableConsolidationRestricted", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableDataSourceAndDestinationReferencesAreBothInvalid() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableDataSourceAndDestinationReferencesAreBothInvalid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableDataSourceCannotBeChanged() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableDataSourceCannotBeChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableDataSourceReferenceNotValid() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableDataSourceReferenceNotValid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableDestinationReferenceNotValid() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableDestinationReferenceNotValid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableEmptyDataCaption() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableEmptyDataCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableEmptyDataCaptionAPI() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableEmptyDataCaptionAPI", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableEntryCannotBeUsed() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableEntryCannotBeUsed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableFieldMoveRestricted() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableFieldMoveRestricted", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableFieldNameIsInvalid() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableFieldNameIsInvalid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableFieldsHasMultipleFiltersWarning() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableFieldsHasMultipleFiltersWarning", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableIndentOverflow() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableIndentOverflow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableNameAlreadyExists() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableNameAlreadyExists", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableNameIsInvalid() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableNameIsInvalid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableNotEnoughDataFields() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableNotEnoughDataFields", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTablePartCanNotBeChanged() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTablePartCanNotBeChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableReportCanNotOverlapTable() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableReportCanNotOverlapTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableSavedWithoutUnderlyingData() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableSavedWithoutUnderlyingData", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableSubtotalListPlace() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableSubtotalListPlace", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableTooMuchDataFields() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableTooMuchDataFields", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableTooMuchPageFields() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableTooMuchPageFields", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableWillNotFitOnTheSheet() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableWillNotFitOnTheSheet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableWillNotFitOnTheSheetSelectNewLocation() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableWillNotFitOnTheSheetSelectNewLocation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotTableWillOverrideSheetCells() As String
        Get
            Return ResourceManager.GetString("Msg_PivotTableWillOverrideSheetCells", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotValueFilterNeedAtLeastOneDataField() As String
        Get
            Return ResourceManager.GetString("Msg_PivotValueFilterNeedAtLeastOneDataField", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ProtectedRangeDuplicateName() As String
        Get
            Return ResourceManager.GetString("Msg_ProtectedRangeDuplicateName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ProtectedRangeEmptyName() As String
        Get
            Return ResourceManager.GetString("Msg_ProtectedRangeEmptyName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ProtectedRangeInvalidName() As String
        Get
            Return ResourceManager.GetString("Msg_ProtectedRangeInvalidName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_RangeNotContainAllColumnsOfBindingRange() As String
        Get
            Return ResourceManager.GetString("Msg_RangeNotContainAllColumnsOfBindingRange", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_RefToError() As String
        Get
            Return ResourceManager.GetString("Msg_RefToError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_RefTruncated() As String
        Get
            Return ResourceManager.GetString("Msg_RefTruncated", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ReplaceAllSucceeded() As String
        Get
            Return ResourceManager.GetString("Msg_ReplaceAllSucceeded", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ReplaceCantFindMatch() As String
        Get
            Return ResourceManager.GetString("Msg_ReplaceCantFindMatch", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ResolveDefinedNameConflict() As String
        Get
            Return ResourceManager.GetString("Msg_ResolveDefinedNameConflict", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ResolveDefinedNameConflictWithTableName() As String
        Get
            Return ResourceManager.GetString("Msg_ResolveDefinedNameConflictWithTableName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_RowFirstColumnOutOfXLSRange() As String
        Get
            Return ResourceManager.GetString("Msg_RowFirstColumnOutOfXLSRange", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_RowIndexOutOfRange() As String
        Get
            Return ResourceManager.GetString("Msg_RowIndexOutOfRange", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_RowLastColumnOutOfXLSRange() As String
        Get
            Return ResourceManager.GetString("Msg_RowLastColumnOutOfXLSRange", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_Saving() As String
        Get
            Return ResourceManager.GetString("Msg_Saving", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_SearchCantFindData() As String
        Get
            Return ResourceManager.GetString("Msg_SearchCantFindData", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_SearchingInDataSourceRangeNotSupported() As String
        Get
            Return ResourceManager.GetString("Msg_SearchingInDataSourceRangeNotSupported", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_SelectedCellsAffectsPivotTableAndCanNotBeChanged() As String
        Get
            Return ResourceManager.GetString("Msg_SelectedCellsAffectsPivotTableAndCanNotBeChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_SelectionContainsCellsWithoutDataValidation() As String
        Get
            Return ResourceManager.GetString("Msg_SelectionContainsCellsWithoutDataValidation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_SelectionContainsMoreThanOneDataValidation() As String
        Get
            Return ResourceManager.GetString("Msg_SelectionContainsMoreThanOneDataValidation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_SharedFormulaRange() As String
        Get
            Return ResourceManager.GetString("Msg_SharedFormulaRange", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ShiftCellInAutoFilterIsNotAllowed() As String
        Get
            Return ResourceManager.GetString("Msg_ShiftCellInAutoFilterIsNotAllowed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ShiftCellsInATableIsNotAllowed() As String
        Get
            Return ResourceManager.GetString("Msg_ShiftCellsInATableIsNotAllowed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ShiftCellsInBindingRangeIsNotAllowed() As String
        Get
            Return ResourceManager.GetString("Msg_ShiftCellsInBindingRangeIsNotAllowed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_SortingInDataSourceRangeNotSupported() As String
        Get
            Return ResourceManager.GetString("Msg_SortingInDataSourceRangeNotSupported", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_StyleNameHasBeenChanged() As String
        Get
            Return ResourceManager.GetString("Msg_StyleNameHasBeenChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_SubtotalNeedColumnNames() As String
        Get
            Return ResourceManager.GetString("Msg_SubtotalNeedColumnNames", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_TableColumnNameChanged() As String
        Get
            Return ResourceManager.GetString("Msg_TableColumnNameChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_TableMustHaveHeader() As String
        Get
            Return ResourceManager.GetString("Msg_TableMustHaveHeader", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_TableOverlap() As String
        Get
            Return ResourceManager.GetString("Msg_TableOverlap", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_TableRangeDoesNotIncludeHeaderRow() As String
        Get
            Return ResourceManager.GetString("Msg_TableRangeDoesNotIncludeHeaderRow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_TableRefToError() As String
        Get
            Return ResourceManager.GetString("Msg_TableRefToError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_TableRefToRef() As String
        Get
            Return ResourceManager.GetString("Msg_TableRefToRef", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_TopLeftOfBindingRangeBelongsMergedCells() As String
        Get
            Return ResourceManager.GetString("Msg_TopLeftOfBindingRangeBelongsMergedCells", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_TryingToSortDataNextToLockedCells() As String
        Get
            Return ResourceManager.GetString("Msg_TryingToSortDataNextToLockedCells", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_TryingToSortDataNextToOtherData() As String
        Get
            Return ResourceManager.GetString("Msg_TryingToSortDataNextToOtherData", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_UnableToInsertRowsIntoBindingRange() As String
        Get
            Return ResourceManager.GetString("Msg_UnableToInsertRowsIntoBindingRange", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_UnableToInsertRowsIntoBindingRangeAPI() As String
        Get
            Return ResourceManager.GetString("Msg_UnableToInsertRowsIntoBindingRangeAPI", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_UnableToRemoveRowsFromBindingRange() As String
        Get
            Return ResourceManager.GetString("Msg_UnableToRemoveRowsFromBindingRange", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_UnableToRemoveRowsFromBindingRangeAPI() As String
        Get
            Return ResourceManager.GetString("Msg_UnableToRemoveRowsFromBindingRangeAPI", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_UnableToSortMergedCells() As String
        Get
            Return ResourceManager.GetString("Msg_UnableToSortMergedCells", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_UnableToSortMultipleSelection() As String
        Get
            Return ResourceManager.GetString("Msg_UnableToSortMultipleSelection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_UnableToSortRangeContainsBindingRange() As String
        Get
            Return ResourceManager.GetString("Msg_UnableToSortRangeContainsBindingRange", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_UnableToSortRangeContainsBindingRangeAPI() As String
        Get
            Return ResourceManager.GetString("Msg_UnableToSortRangeContainsBindingRangeAPI", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_UnableToSortSelection() As String
        Get
            Return ResourceManager.GetString("Msg_UnableToSortSelection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_UnmergeMergedCellsClarification() As String
        Get
            Return ResourceManager.GetString("Msg_UnmergeMergedCellsClarification", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_UnsupportedChart() As String
        Get
            Return ResourceManager.GetString("Msg_UnsupportedChart", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_UnsupportedChartExcel() As String
        Get
            Return ResourceManager.GetString("Msg_UnsupportedChartExcel", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_UnsupportedFormControl() As String
        Get
            Return ResourceManager.GetString("Msg_UnsupportedFormControl", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_UnsupportedPivotSlicerExcel() As String
        Get
            Return ResourceManager.GetString("Msg_UnsupportedPivotSlicerExcel", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_UnsupportedSlicer() As String
        Get
            Return ResourceManager.GetString("Msg_UnsupportedSlicer", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_UnsupportedSmartArtGraphic() As String
        Get
            Return ResourceManager.GetString("Msg_UnsupportedSmartArtGraphic", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_UnsupportedTableSlicerExcel() As String
        Get
            Return ResourceManager.GetString("Msg_UnsupportedTableSlicerExcel", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_UnsupportedTimeline() As String
        Get
            Return ResourceManager.GetString("Msg_UnsupportedTimeline", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_UnsupportedTimelineExcel() As String
        Get
            Return ResourceManager.GetString("Msg_UnsupportedTimelineExcel", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_XFTableHasBeenTruncated() As String
        Get
            Return ResourceManager.GetString("Msg_XFTableHasBeenTruncated", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NameBox_SelectionModeFormat() As String
        Get
            Return ResourceManager.GetString("NameBox_SelectionModeFormat", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewConditionalFormattingRuleForm_FormTitle() As String
        Get
            Return ResourceManager.GetString("NewConditionalFormattingRuleForm_FormTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingAverage1StdDevAboveCondition() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingAverage1StdDevAboveCondit" & _
                    "ion", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingAverage1StdDevBelowCondition() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingAverage1StdDevBelowCondit" & _
                    "ion", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingAverage2StdDevAboveCondition() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingAverage2StdDevAboveCondit" & _
                    "ion", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingAverage2StdDevBelowCondition() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingAverage2StdDevBelowCondit" & _
                    "ion", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingAverage3StdDevAboveCondition() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingAverage3StdDevAboveCondit" & _
                    "ion", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingAverage3StdDevBelowCondition() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingAverage3StdDevBelowCondit" & _
                    "ion", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingAverageAboveCondition() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingAverageAboveCondition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingAverageBelowCondition() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingAverageBelowCondition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingAverageEqualOrAboveCondition() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingAverageEqualOrAboveConditi" & _
                    "on", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingAverageEqualOrBelowCondition() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingAverageEqualOrBelowCondition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingBeginsWithTextCondition() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingBeginsWithTextCondition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingCellsBasedOnValuesColorScale2Type() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingCellsBasedOnValuesColorSca" & _
                    "le2Type", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingCellsBasedOnValuesColorScale3Type() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingCellsBasedOnValuesColorSca" & _
                    "le3Type", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingCellsBasedOnValuesDataBarType() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingCellsBasedOnValuesDataBarTy" & _
                    "pe", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingCellsBasedOnValuesIconSetsType() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingCellsBasedOnValuesIconSetsT" & _
                    "ype", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingCellValueOperatorTypeBetween() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingCellValueOperatorTypeBetwee" & _
                    "n", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingCellValueOperatorTypeEqualTo() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingCellValueOperatorTypeEqualTo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingCellValueOperatorTypeGreaterThan() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingCellValueOperatorTypeGreate" & _
                    "rThan", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingCellValueOperatorTypeGreaterThanOrEqualTo() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingCellValueOperatorTypeGreate" & _
                    "rThanOrEqualTo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingCellValueOperatorTypeLessThan() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingCellValueOperatorTypeLessTh" & _
                    "an", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingCellValueOperatorTypeLessThanOrEqualTo() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingCellValueOperatorTypeLessTh" & _
                    "anOrEqualTo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingCellValueOperatorTypeNotBetween() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingCellValueOperatorTypeNotBe" & _
                    "tween", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingCellValueOperatorTypeNotEqualTo() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingCellValueOperatorTypeNotEqu" & _
                    "alTo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingContainsTextCondition() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingContainsTextCondition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingDataBarGradientFillType() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingDataBarGradientFillType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingDataBarNoBorder() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingDataBarNoBorder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingDataBarSolidBorder() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingDataBarSolidBorder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingDataBarSolidFillType() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingDataBarSolidFillType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingEndsWithTextCondition() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingEndsWithTextCondition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingFormatCellsThatContainTypeBlanks() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingFormatCellsThatContainTypeB" & _
                    "lanks", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingFormatCellsThatContainTypeCellValue() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingFormatCellsThatContainTypeC" & _
                    "ellValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingFormatCellsThatContainTypeDatesOccurring() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingFormatCellsThatContainTypeD" & _
                    "atesOccurring", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingFormatCellsThatContainTypeErrors() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingFormatCellsThatContainTypeE" & _
                    "rrors", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingFormatCellsThatContainTypeNoBlanks() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingFormatCellsThatContainTypeN" & _
                    "oBlanks", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingFormatCellsThatContainTypeNoErrors() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingFormatCellsThatContainTypeN" & _
                    "oErrors", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingFormatCellsThatContainTypeSpecificText() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingFormatCellsThatContainTypeS" & _
                    "pecificText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingIconSetAnd() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingIconSetAnd", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingIconSetCustom() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingIconSetCustom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingIconSetLess() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingIconSetLess", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingIconSetLessOrEqual() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingIconSetLessOrEqual", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingIconSetNoCellIcon() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingIconSetNoCellIcon", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingIconSetWhen() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingIconSetWhen", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingIconSetWhenValueIs() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingIconSetWhenValueIs", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingLast7DayTimePeriod() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingLast7DayTimePeriod", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingLastMonthTimePeriod() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingLastMonthTimePeriod", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewEditConditionalFormattingRuleForm_ConditionalFormattingLastWeekTimePeriod() As String
        Get
            Return ResourceManager.GetString("NewEditConditionalFormattingRuleForm_ConditionalFormattingLastWeekTimePeriod", resourceCulture)
        End Get
    End Property

End Class
