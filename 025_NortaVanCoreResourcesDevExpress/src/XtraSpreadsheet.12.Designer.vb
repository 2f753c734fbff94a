Partial Public Class XtraSpreadsheet

    Public Shared ReadOnly Property Msg_ErrorInsertAboveHeaderRow() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorInsertAboveHeaderRow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorInsertBelowTotalRow() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorInsertBelowTotalRow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorInternalError() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorInternalError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorInvalidCreateFromSelectionRange() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorInvalidCreateFromSelectionRange", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorInvalidCustomPropertyValue() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorInvalidCustomPropertyValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorInvalidDefinedName() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorInvalidDefinedName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorInvalidDefinedName_FormulaBar() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorInvalidDefinedName_FormulaBar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorInvalidFilterArgument() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorInvalidFilterArgument", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorInvalidNumberFormat() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorInvalidNumberFormat", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorInvalidObjectUsage() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorInvalidObjectUsage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorInvalidOperationForDataSheet() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorInvalidOperationForDataSheet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorInvalidRange() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorInvalidRange", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorInvalidReference() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorInvalidReference", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorInvalidTableStyleType() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorInvalidTableStyleType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorLastPrimaryAxisCannotBeChanged() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorLastPrimaryAxisCannotBeChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorMaxNumberOfSeriesPerChart() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorMaxNumberOfSeriesPerChart", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorMuiltiCellArrayFormulaInTable() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorMuiltiCellArrayFormulaInTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorNegativeFrozenColumnOffset() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorNegativeFrozenColumnOffset", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorNegativeFrozenRowOffset() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorNegativeFrozenRowOffset", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorNegativeIndexNotAllowed() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorNegativeIndexNotAllowed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorNoColumnInDataTable() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorNoColumnInDataTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorNoColumnsInDataTable() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorNoColumnsInDataTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorOverlapRange() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorOverlapRange", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorRangeColumnCountIsNotTheSameAsColumnCountInDataTable() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorRangeColumnCountIsNotTheSameAsColumnCountInDataTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorRangeConsistsOfEmptyCells() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorRangeConsistsOfEmptyCells", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorRangeContainsTable() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorRangeContainsTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorRangeMustConsistOfASingleRowOrColumn() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorRangeMustConsistOfASingleRowOrColumn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorRelativeReference() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorRelativeReference", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorRemoveDefinedNameReferencedQueryTable() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorRemoveDefinedNameReferencedQueryTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorResizeRangeToMergedCell() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorResizeRangeToMergedCell", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorRowIntervalRangeExpected() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorRowIntervalRangeExpected", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorRowOffsetRefersBeyondWorksheet() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorRowOffsetRefersBeyondWorksheet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorSecondDVCriteriaMustBeEmpty() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorSecondDVCriteriaMustBeEmpty", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorSecondDVCriteriaMustNotBeEmpty() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorSecondDVCriteriaMustNotBeEmpty", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorSetInsideBordersToCell() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorSetInsideBordersToCell", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorSetShapeCustomPreset() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorSetShapeCustomPreset", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorShapeAlreadyGrouped() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorShapeAlreadyGrouped", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorShapeWithIdNotFound() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorShapeWithIdNotFound", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorShapeWithNameNotFound() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorShapeWithNameNotFound", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorSharedFormulaIndexOutside() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorSharedFormulaIndexOutside", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorSheetAlreadyExists() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorSheetAlreadyExists", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorSheetIndexOutside() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorSheetIndexOutside", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorSheetNameContainsNotAllowedCharacters() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorSheetNameContainsNotAllowedCharacters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorSheetNameExceedAllowedLength() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorSheetNameExceedAllowedLength", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorSheetNameStartOrEndWithSingleQuote() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorSheetNameStartOrEndWithSingleQuote", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorSheetWithNameNotFound() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorSheetWithNameNotFound", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorSomeChartTypesCannotBeCombinedWithOtherChartTypes() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorSomeChartTypesCannotBeCombinedWithOtherChartTypes", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorSparklinePositionOrDataRangeIsInvalid() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorSparklinePositionOrDataRangeIsInvalid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorSparklinePositionsMustBeUnique() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorSparklinePositionsMustBeUnique", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorStayOnlyHeaders() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorStayOnlyHeaders", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorStyleNotFound() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorStyleNotFound", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorStyleTypeMustBeTableOrPivot() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorStyleTypeMustBeTableOrPivot", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorSubtotalUncomplete() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorSubtotalUncomplete", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorSurfaceChartMustContainAtLeastTwoSeries() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorSurfaceChartMustContainAtLeastTwoSeries", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorTableAlreadyExists() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorTableAlreadyExists", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorTableCannotBeCreatedInTheLastRow() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorTableCannotBeCreatedInTheLastRow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorTableColumnAlreadyExists() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorTableColumnAlreadyExists", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorTableColumnIndexOutside() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorTableColumnIndexOutside", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorTableNameIsNotValid() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorTableNameIsNotValid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorTableRowIndexOutside() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorTableRowIndexOutside", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorTableSlicersCantBeCopied() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorTableSlicersCantBeCopied", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorUnionRange() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorUnionRange", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorUnionRangesWithDifferentWorksheets() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorUnionRangesWithDifferentWorksheets", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorUseCommentFromAnotherWorksheet() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorUseCommentFromAnotherWorksheet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorUseDeletedChartsheet() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorUseDeletedChartsheet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorUseDeletedConditionalFormatting() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorUseDeletedConditionalFormatting", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorUseDeletedDefinedName() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorUseDeletedDefinedName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorUseDeletedHyperlink() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorUseDeletedHyperlink", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorUseDeletedObject() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorUseDeletedObject", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorUseDeletedStyle() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorUseDeletedStyle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorUseDeletedWorksheet() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorUseDeletedWorksheet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorUseInvalidRangeFormatObject() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorUseInvalidRangeFormatObject", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorUseInvalidStyle() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorUseInvalidStyle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorUseInvalidWorkbook() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorUseInvalidWorkbook", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorUseOnlyVisibleDataRangePropertyIncorrectUsing() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorUseOnlyVisibleDataRangePropertyIncorrectUsing", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorUseRangeFromAnotherWorkbook() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorUseRangeFromAnotherWorkbook", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorUseRangeFromAnotherWorksheet() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorUseRangeFromAnotherWorksheet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorUseShapeFromAnotherWorksheet() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorUseShapeFromAnotherWorksheet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorUseStyleFromAnotherWorkbook() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorUseStyleFromAnotherWorkbook", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorUseTableStyleFromAnotherWorkbook() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorUseTableStyleFromAnotherWorkbook", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorWorkbookIsProtected() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorWorkbookIsProtected", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorWorksheetIndexOutside() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorWorksheetIndexOutside", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorWorksheetToBeDeletedNotFound() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorWorksheetToBeDeletedNotFound", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorWorksheetWithNameNotFound() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorWorksheetWithNameNotFound", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorZeroCountRanges() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorZeroCountRanges", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorZeroCountSheets() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorZeroCountSheets", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_Exporting() As String
        Get
            Return ResourceManager.GetString("Msg_Exporting", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ExternalLinkAlreadyExists() As String
        Get
            Return ResourceManager.GetString("Msg_ExternalLinkAlreadyExists", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ExternalLinkInvalidPath() As String
        Get
            Return ResourceManager.GetString("Msg_ExternalLinkInvalidPath", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ExternalWorkbookWithoutSheets() As String
        Get
            Return ResourceManager.GetString("Msg_ExternalWorkbookWithoutSheets", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_FormulaExceedMaxSize() As String
        Get
            Return ResourceManager.GetString("Msg_FormulaExceedMaxSize", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_FormulasNotAllowed() As String
        Get
            Return ResourceManager.GetString("Msg_FormulasNotAllowed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_FuncExceedMaxNestingLevel() As String
        Get
            Return ResourceManager.GetString("Msg_FuncExceedMaxNestingLevel", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_FuncVarExceedMaxArgCount() As String
        Get
            Return ResourceManager.GetString("Msg_FuncVarExceedMaxArgCount", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_GroupEditorFieldNameEmpty() As String
        Get
            Return ResourceManager.GetString("Msg_GroupEditorFieldNameEmpty", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_GroupingNeedUnprotectSheet() As String
        Get
            Return ResourceManager.GetString("Msg_GroupingNeedUnprotectSheet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_HeaderFooterFormatTagRefersToNonexistentPicture() As String
        Get
            Return ResourceManager.GetString("Msg_HeaderFooterFormatTagRefersToNonexistentPicture", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_HeaderFooterTooLongTextString() As String
        Get
            Return ResourceManager.GetString("Msg_HeaderFooterTooLongTextString", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_IncompliantArrayParsedFormula() As String
        Get
            Return ResourceManager.GetString("Msg_IncompliantArrayParsedFormula", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_IncompliantCellParsedFormula() As String
        Get
            Return ResourceManager.GetString("Msg_IncompliantCellParsedFormula", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_IncompliantNamedParsedFormula() As String
        Get
            Return ResourceManager.GetString("Msg_IncompliantNamedParsedFormula", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_IncorrectNumberRange() As String
        Get
            Return ResourceManager.GetString("Msg_IncorrectNumberRange", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_IncorrectPassword() As String
        Get
            Return ResourceManager.GetString("Msg_IncorrectPassword", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_IntersectedRangesCanNotBeChanged() As String
        Get
            Return ResourceManager.GetString("Msg_IntersectedRangesCanNotBeChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidBorderIndexReplaced() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidBorderIndexReplaced", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidBorderStyleRemoved() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidBorderStyleRemoved", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidCommentAuthor() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidCommentAuthor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidDefinedNameReference() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidDefinedNameReference", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidFilePath() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidFilePath", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidFillIndexReplaced() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidFillIndexReplaced", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidFontIndexReplaced() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidFontIndexReplaced", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidFormula() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidFormula", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidFormulaRemoved() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidFormulaRemoved", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidHyperlinkRemoved() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidHyperlinkRemoved", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidNumber() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidNumber", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidSheetSpecified() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidSheetSpecified", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidSortColumnIndex() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidSortColumnIndex", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidStyleName() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidStyleName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_Loading() As String
        Get
            Return ResourceManager.GetString("Msg_Loading", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_MailMergeReachesEndOfWorksheet() As String
        Get
            Return ResourceManager.GetString("Msg_MailMergeReachesEndOfWorksheet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_MenuManagerPropertyIsNotSet() As String
        Get
            Return ResourceManager.GetString("Msg_MenuManagerPropertyIsNotSet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_MergeCellsClarification() As String
        Get
            Return ResourceManager.GetString("Msg_MergeCellsClarification", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_MoreThan255InvalidDataCircles() As String
        Get
            Return ResourceManager.GetString("Msg_MoreThan255InvalidDataCircles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_NoCellsWereFound() As String
        Get
            Return ResourceManager.GetString("Msg_NoCellsWereFound", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_NumberColumnsInTableIsLessThanInDataSource() As String
        Get
            Return ResourceManager.GetString("Msg_NumberColumnsInTableIsLessThanInDataSource", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_NumberFormatRecordsSkipped() As String
        Get
            Return ResourceManager.GetString("Msg_NumberFormatRecordsSkipped", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_NumberRowsInTableAndDataSourceDoNotMatch() As String
        Get
            Return ResourceManager.GetString("Msg_NumberRowsInTableAndDataSourceDoNotMatch", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_OdsCalendarIgnored() As String
        Get
            Return ResourceManager.GetString("Msg_OdsCalendarIgnored", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_OdsCaseSensitiveIgnored() As String
        Get
            Return ResourceManager.GetString("Msg_OdsCaseSensitiveIgnored", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_OdsTimeFormatIgnored() As String
        Get
            Return ResourceManager.GetString("Msg_OdsTimeFormatIgnored", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_OdsTooLowDateValue() As String
        Get
            Return ResourceManager.GetString("Msg_OdsTooLowDateValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_OdsUnknownDateFormat() As String
        Get
            Return ResourceManager.GetString("Msg_OdsUnknownDateFormat", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_OperationIncludesCellsInsideAndOutsideOfTable() As String
        Get
            Return ResourceManager.GetString("Msg_OperationIncludesCellsInsideAndOutsideOfTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PageSetupMarginsNotFitPageSize() As String
        Get
            Return ResourceManager.GetString("Msg_PageSetupMarginsNotFitPageSize", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PageSetupPrintTitlesMultiSelect() As String
        Get
            Return ResourceManager.GetString("Msg_PageSetupPrintTitlesMultiSelect", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PageSetupProblemFormula() As String
        Get
            Return ResourceManager.GetString("Msg_PageSetupProblemFormula", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ParametersIdenticalNames() As String
        Get
            Return ResourceManager.GetString("Msg_ParametersIdenticalNames", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ParametersInvalidCharacters() As String
        Get
            Return ResourceManager.GetString("Msg_ParametersInvalidCharacters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ParametersNoName() As String
        Get
            Return ResourceManager.GetString("Msg_ParametersNoName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PasswordNotConfirmed() As String
        Get
            Return ResourceManager.GetString("Msg_PasswordNotConfirmed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PasswordTooLong() As String
        Get
            Return ResourceManager.GetString("Msg_PasswordTooLong", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PasteAreaNotSameSizeAsSelectionClarification() As String
        Get
            Return ResourceManager.GetString("Msg_PasteAreaNotSameSizeAsSelectionClarification", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotCacheFieldContainsNonDateItems() As String
        Get
            Return ResourceManager.GetString("Msg_PivotCacheFieldContainsNonDateItems", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotCacheSourceTypeIsInvalid() As String
        Get
            Return ResourceManager.GetString("Msg_PivotCacheSourceTypeIsInvalid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotCacheStringVeryLong() As String
        Get
            Return ResourceManager.GetString("Msg_PivotCacheStringVeryLong", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotCalculatedFieldCantBeABase() As String
        Get
            Return ResourceManager.GetString("Msg_PivotCalculatedFieldCantBeABase", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotCalculatedFieldCantBeGroupped() As String
        Get
            Return ResourceManager.GetString("Msg_PivotCalculatedFieldCantBeGroupped", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotCalculationRequiresField() As String
        Get
            Return ResourceManager.GetString("Msg_PivotCalculationRequiresField", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotCalculationRequiresItem() As String
        Get
            Return ResourceManager.GetString("Msg_PivotCalculationRequiresItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotCanNotDetermineField() As String
        Get
            Return ResourceManager.GetString("Msg_PivotCanNotDetermineField", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotCannotGroupThatSelection() As String
        Get
            Return ResourceManager.GetString("Msg_PivotCannotGroupThatSelection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotCannotHideLastVisibleItem() As String
        Get
            Return ResourceManager.GetString("Msg_PivotCannotHideLastVisibleItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotCircularReference() As String
        Get
            Return ResourceManager.GetString("Msg_PivotCircularReference", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotEndNumberMustBeGreaterThanStartNumber() As String
        Get
            Return ResourceManager.GetString("Msg_PivotEndNumberMustBeGreaterThanStartNumber", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFieldAlreadyHasAnotherGroupingType() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFieldAlreadyHasAnotherGroupingType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFieldCannotBePlacedOnThatAxis() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFieldCannotBePlacedOnThatAxis", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFieldCantBeGrouped() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFieldCantBeGrouped", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFieldContainsTooMuschUniqueItems() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFieldContainsTooMuschUniqueItems", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFieldHasTooMuchItems() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFieldHasTooMuchItems", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFieldHasTooMuchItems_ColumnField() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFieldHasTooMuchItems_ColumnField", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFieldNameAlreadyExists() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFieldNameAlreadyExists", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFieldNameIsInvalid() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFieldNameIsInvalid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFilterCannotAddFilterToPageField() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFilterCannotAddFilterToPageField", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFilterCannotChangeTop10TypeProperty() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFilterCannotChangeTop10TypeProperty", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFilterCannotChangeUseWholeDayProperty() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFilterCannotChangeUseWholeDayProperty", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFilterInteger() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFilterInteger", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFilterInvalidDate() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFilterInvalidDate", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFilterNumber() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFilterNumber", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFilterNumbers() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFilterNumbers", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PivotFilterRequiresMeasureField() As String
        Get
            Return ResourceManager.GetString("Msg_PivotFilterRequiresMeasureField", resourceCulture)
        End Get
    End Property
End Class
