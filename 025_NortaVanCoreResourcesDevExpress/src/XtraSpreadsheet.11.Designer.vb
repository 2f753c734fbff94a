Option Strict On
Option Explicit On


Partial Public Class XtraSpreadsheet
    
    Public Shared ReadOnly Property Msg_CannotAddMultiDataFieldIfContainsCalculatedItem() As String
        Get
            Return ResourceManager.GetString("Msg_CannotAddMultiDataFieldIfContainsCalculatedItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotAddOrRemoveColumnsFromBindingRange() As String
        Get
            Return ResourceManager.GetString("Msg_CannotAddOrRemoveColumnsFromBindingRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotBeModifiedCellsWithFormulasInBindingRange() As String
        Get
            Return ResourceManager.GetString("Msg_CannotBeModifiedCellsWithFormulasInBindingRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotBeModifiedCellsWithFormulasInBindingRangeAPI() As String
        Get
            Return ResourceManager.GetString("Msg_CannotBeModifiedCellsWithFormulasInBindingRangeAPI", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotChangeAppliedStyleType() As String
        Get
            Return ResourceManager.GetString("Msg_CannotChangeAppliedStyleType", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotChangeDefaultOrPredefinedStyleType() As String
        Get
            Return ResourceManager.GetString("Msg_CannotChangeDefaultOrPredefinedStyleType", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotChangeValueCellInBindingRangeAPI() As String
        Get
            Return ResourceManager.GetString("Msg_CannotChangeValueCellInBindingRangeAPI", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotCreateOutline() As String
        Get
            Return ResourceManager.GetString("Msg_CannotCreateOutline", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotExportActiveXControls() As String
        Get
            Return ResourceManager.GetString("Msg_CannotExportActiveXControls", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotExportEmptyWorkbook() As String
        Get
            Return ResourceManager.GetString("Msg_CannotExportEmptyWorkbook", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotFilterInBindingRange() As String
        Get
            Return ResourceManager.GetString("Msg_CannotFilterInBindingRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotFilterInBindingRangeAPI() As String
        Get
            Return ResourceManager.GetString("Msg_CannotFilterInBindingRangeAPI", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotFilterPartDataSourceRange() As String
        Get
            Return ResourceManager.GetString("Msg_CannotFilterPartDataSourceRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotFilterPartDataSourceRangeAPI() As String
        Get
            Return ResourceManager.GetString("Msg_CannotFilterPartDataSourceRangeAPI", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotMergeCellsContainedInBindingRange() As String
        Get
            Return ResourceManager.GetString("Msg_CannotMergeCellsContainedInBindingRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotModifyTableWithDataBinding() As String
        Get
            Return ResourceManager.GetString("Msg_CannotModifyTableWithDataBinding", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotMoveBindingRangeToOtherSheet() As String
        Get
            Return ResourceManager.GetString("Msg_CannotMoveBindingRangeToOtherSheet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotRemoveAllRowsFromBindingRange() As String
        Get
            Return ResourceManager.GetString("Msg_CannotRemoveAllRowsFromBindingRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CanNotShiftNonBlankCellsOffOfTheSheet() As String
        Get
            Return ResourceManager.GetString("Msg_CanNotShiftNonBlankCellsOffOfTheSheet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotTableContainMultipleDataBindings() As String
        Get
            Return ResourceManager.GetString("Msg_CannotTableContainMultipleDataBindings", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CanReplaceTheContentsOfTheDestinationCells() As String
        Get
            Return ResourceManager.GetString("Msg_CanReplaceTheContentsOfTheDestinationCells", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CanSaveChangesNameReference() As String
        Get
            Return ResourceManager.GetString("Msg_CanSaveChangesNameReference", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CantDoThatToAMergedCell() As String
        Get
            Return ResourceManager.GetString("Msg_CantDoThatToAMergedCell", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CantExportPivotCacheSourceExternal() As String
        Get
            Return ResourceManager.GetString("Msg_CantExportPivotCacheSourceExternal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CantReplaceOnProtectedSheet() As String
        Get
            Return ResourceManager.GetString("Msg_CantReplaceOnProtectedSheet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CellOnSheet() As String
        Get
            Return ResourceManager.GetString("Msg_CellOnSheet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CellOrChartIsReadonly() As String
        Get
            Return ResourceManager.GetString("Msg_CellOrChartIsReadonly", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CellOrChartIsReadonlyShort() As String
        Get
            Return ResourceManager.GetString("Msg_CellOrChartIsReadonlyShort", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CellsWillBeUnmergedAfterInsertingIntoTable() As String
        Get
            Return ResourceManager.GetString("Msg_CellsWillBeUnmergedAfterInsertingIntoTable", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ChangingRangeOfAutoFilterNotAllowed() As String
        Get
            Return ResourceManager.GetString("Msg_ChangingRangeOfAutoFilterNotAllowed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ChartDataRangeIntersectPivotTable() As String
        Get
            Return ResourceManager.GetString("Msg_ChartDataRangeIntersectPivotTable", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ChartExStandaloneSeries() As String
        Get
            Return ResourceManager.GetString("Msg_ChartExStandaloneSeries", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ChartExUnableToChangeSeriesOrder() As String
        Get
            Return ResourceManager.GetString("Msg_ChartExUnableToChangeSeriesOrder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ChartExUnableToDeleteSeries() As String
        Get
            Return ResourceManager.GetString("Msg_ChartExUnableToDeleteSeries", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CircularReference() As String
        Get
            Return ResourceManager.GetString("Msg_CircularReference", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ColumnIndexOutOfRange() As String
        Get
            Return ResourceManager.GetString("Msg_ColumnIndexOutOfRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CommandRequiresAtLeastTwoRows() As String
        Get
            Return ResourceManager.GetString("Msg_CommandRequiresAtLeastTwoRows", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CondFmtExpressionCantBeAnArray() As String
        Get
            Return ResourceManager.GetString("Msg_CondFmtExpressionCantBeAnArray", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CondFmtExpressionCantContainErrorValues() As String
        Get
            Return ResourceManager.GetString("Msg_CondFmtExpressionCantContainErrorValues", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CondFmtExpressionCantContainRelativeRefs() As String
        Get
            Return ResourceManager.GetString("Msg_CondFmtExpressionCantContainRelativeRefs", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CondFmtIncorectValueType() As String
        Get
            Return ResourceManager.GetString("Msg_CondFmtIncorectValueType", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ConfirmDeleteDefinedName() As String
        Get
            Return ResourceManager.GetString("Msg_ConfirmDeleteDefinedName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ConfirmDeleteDefinedNames() As String
        Get
            Return ResourceManager.GetString("Msg_ConfirmDeleteDefinedNames", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ConfirmModifyExistingOutline() As String
        Get
            Return ResourceManager.GetString("Msg_ConfirmModifyExistingOutline", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CouldNotCreatePropertyDecsriptorCollection() As String
        Get
            Return ResourceManager.GetString("Msg_CouldNotCreatePropertyDecsriptorCollection", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CustomAssemblyWarning() As String
        Get
            Return ResourceManager.GetString("Msg_CustomAssemblyWarning", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CustomFunctionAlreadyDefined() As String
        Get
            Return ResourceManager.GetString("Msg_CustomFunctionAlreadyDefined", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CustomFunctionInvalidName() As String
        Get
            Return ResourceManager.GetString("Msg_CustomFunctionInvalidName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CustomFunctionInvalidParameters() As String
        Get
            Return ResourceManager.GetString("Msg_CustomFunctionInvalidParameters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DataValidationBothFormulasAreEmpty() As String
        Get
            Return ResourceManager.GetString("Msg_DataValidationBothFormulasAreEmpty", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DataValidationDefinedNameNotFound() As String
        Get
            Return ResourceManager.GetString("Msg_DataValidationDefinedNameNotFound", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DataValidationFailed() As String
        Get
            Return ResourceManager.GetString("Msg_DataValidationFailed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DataValidationFormulaIsEmpty() As String
        Get
            Return ResourceManager.GetString("Msg_DataValidationFormulaIsEmpty", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DataValidationInvalidDate() As String
        Get
            Return ResourceManager.GetString("Msg_DataValidationInvalidDate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DataValidationInvalidDecimalValue() As String
        Get
            Return ResourceManager.GetString("Msg_DataValidationInvalidDecimalValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DataValidationInvalidNegativeValue() As String
        Get
            Return ResourceManager.GetString("Msg_DataValidationInvalidNegativeValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DataValidationInvalidNonnumericValue() As String
        Get
            Return ResourceManager.GetString("Msg_DataValidationInvalidNonnumericValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DataValidationInvalidReference() As String
        Get
            Return ResourceManager.GetString("Msg_DataValidationInvalidReference", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DataValidationInvalidTime() As String
        Get
            Return ResourceManager.GetString("Msg_DataValidationInvalidTime", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DataValidationMinGreaterThanMax() As String
        Get
            Return ResourceManager.GetString("Msg_DataValidationMinGreaterThanMax", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DataValidationMoreThanOneCellInRange() As String
        Get
            Return ResourceManager.GetString("Msg_DataValidationMoreThanOneCellInRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DataValidationMustBeRowOrColumnRange() As String
        Get
            Return ResourceManager.GetString("Msg_DataValidationMustBeRowOrColumnRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DataValidationUnionRangeNotAllowed() As String
        Get
            Return ResourceManager.GetString("Msg_DataValidationUnionRangeNotAllowed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DefaultCellXFUsed() As String
        Get
            Return ResourceManager.GetString("Msg_DefaultCellXFUsed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DefaultStyleXFUsed() As String
        Get
            Return ResourceManager.GetString("Msg_DefaultStyleXFUsed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DefinedNameHasBeenChanged() As String
        Get
            Return ResourceManager.GetString("Msg_DefinedNameHasBeenChanged", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DefinedNameHasInvalidExpression() As String
        Get
            Return ResourceManager.GetString("Msg_DefinedNameHasInvalidExpression", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DefinedNameHasInvalidScope() As String
        Get
            Return ResourceManager.GetString("Msg_DefinedNameHasInvalidScope", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DefinedNameInvalidName() As String
        Get
            Return ResourceManager.GetString("Msg_DefinedNameInvalidName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DeleteSheetConfirmation() As String
        Get
            Return ResourceManager.GetString("Msg_DeleteSheetConfirmation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DiffRangeTypesCanNotBeChanged() As String
        Get
            Return ResourceManager.GetString("Msg_DiffRangeTypesCanNotBeChanged", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ElfLelToError() As String
        Get
            Return ResourceManager.GetString("Msg_ElfLelToError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ElfToRef() As String
        Get
            Return ResourceManager.GetString("Msg_ElfToRef", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_EncryptedFileIntegrityCheckFailed() As String
        Get
            Return ResourceManager.GetString("Msg_EncryptedFileIntegrityCheckFailed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorAddCondFmtToIncorrectSheet() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorAddCondFmtToIncorrectSheet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorAddCustomShape() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorAddCustomShape", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorArrayFormulaCannotContainLockedAndUnlockedCells() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorArrayFormulaCannotContainLockedAndUnlockedCells", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorAttemptToCreateArrayFormulaInMergedCells() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorAttemptToCreateArrayFormulaInMergedCells", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorAttemptToCreateSharedFormulaInMergedCells() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorAttemptToCreateSharedFormulaInMergedCells", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorAttemptToHideAllColumns() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorAttemptToHideAllColumns", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorAttemptToHideAllRows() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorAttemptToHideAllRows", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorAttemptToRemoveArrayFormula() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorAttemptToRemoveArrayFormula", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorAttemptToRemoveRangeWithLockedCells() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorAttemptToRemoveRangeWithLockedCells", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorAttemptToRemoveTableHeader() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorAttemptToRemoveTableHeader", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorAxisGroupCannotBeChanged() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorAxisGroupCannotBeChanged", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorBlankSheetName() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorBlankSheetName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorCannotChangingMergedCell() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorCannotChangingMergedCell", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorCannotChangingPartOfAnArray() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorCannotChangingPartOfAnArray", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorCanNotCreateTable() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorCanNotCreateTable", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorCellIndexInRangeOutOfRange() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorCellIndexInRangeOutOfRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorChangingPartOfAMergedCell() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorChangingPartOfAMergedCell", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorChangingPartOfAnArray() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorChangingPartOfAnArray", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorChartSheetIndexOutside() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorChartSheetIndexOutside", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorChartSheetToBeDeletedNotFound() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorChartSheetToBeDeletedNotFound", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorChartSheetWithNameNotFound() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorChartSheetWithNameNotFound", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorClearDefinedNamesCollectionReferencedQueryTable() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorClearDefinedNamesCollectionReferencedQueryTable", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorColumnIntervalRangeExpected() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorColumnIntervalRangeExpected", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorColumnOffsetRefersBeyondWorksheet() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorColumnOffsetRefersBeyondWorksheet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorCommandCannotPerformedWithMultipleSelections() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorCommandCannotPerformedWithMultipleSelections", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorCommentAlreadyExists() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorCommentAlreadyExists", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorConditionalFormattingCannotAdd() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorConditionalFormattingCannotAdd", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorConditionalFormattingEmptyValue() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorConditionalFormattingEmptyValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorConditionalFormattingFormula() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorConditionalFormattingFormula", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorConditionalFormattingIconSetValuesOverlap() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorConditionalFormattingIconSetValuesOverlap", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorConditionalFormattingInvalidCellValue() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorConditionalFormattingInvalidCellValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorConditionalFormattingInvalidFormula() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorConditionalFormattingInvalidFormula", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorConditionalFormattingInvalidIconSetNumber() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorConditionalFormattingInvalidIconSetNumber", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorConditionalFormattingInvalidPercentRank() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorConditionalFormattingInvalidPercentRank", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorConditionalFormattingRange() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorConditionalFormattingRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorConditionalFormattingRank() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorConditionalFormattingRank", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorConditionalFormattingReferenceToExternalWorkbook() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorConditionalFormattingReferenceToExternalWorkbook", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorConditionalFormattingRelativeReference() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorConditionalFormattingRelativeReference", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorConditionalFormattingUnionRange() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorConditionalFormattingUnionRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorConditionalFormattingValueGreaterThanOtherValue() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorConditionalFormattingValueGreaterThanOtherValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorConditionalFormattingValueNotValidNumber() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorConditionalFormattingValueNotValidNumber", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorConditionalFormattingValueNotValidPercentage() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorConditionalFormattingValueNotValidPercentage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorConditionalFormattingValueNotValidPercentile() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorConditionalFormattingValueNotValidPercentile", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorConditionalFormattingValuesNotValidPercentage() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorConditionalFormattingValuesNotValidPercentage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorConnectionSiteOutOfRange() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorConnectionSiteOutOfRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorCopyAreaCannotBeFitIntoThePasteArea() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorCopyAreaCannotBeFitIntoThePasteArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorCopyAreaCannotOverlapUnlessSameSizeAndShape() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorCopyAreaCannotOverlapUnlessSameSizeAndShape", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorCreateEmptyGroupShape() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorCreateEmptyGroupShape", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorDataTableExporterConversionError() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorDataTableExporterConversionError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorDataTableExporterOverflow() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorDataTableExporterOverflow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorDefinedNameAlreadyExists() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorDefinedNameAlreadyExists", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorDefinedNameNotFounded() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorDefinedNameNotFounded", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorDefinedNameReferenceWithoutSheet() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorDefinedNameReferenceWithoutSheet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorDeleteHeaderRow() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorDeleteHeaderRow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorDeleteSingularWorksheet() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorDeleteSingularWorksheet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorDeletingBuiltInTableStyle() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorDeletingBuiltInTableStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorDuplicateSheetName() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorDuplicateSheetName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorDuplicateStyleName() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorDuplicateStyleName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorEmptyDefinedNameReference() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorEmptyDefinedNameReference", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorErrorBarsWithBarDirectionAlreadyExists() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorErrorBarsWithBarDirectionAlreadyExists", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorExcludeRangeFromAnotherWorksheet() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorExcludeRangeFromAnotherWorksheet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorFirstDVCriteriaMustBeEmpty() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorFirstDVCriteriaMustBeEmpty", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorFirstDVCriteriaMustNotBeEmpty() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorFirstDVCriteriaMustNotBeEmpty", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorFormula() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorFormula", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncompatibleDataLabelPosition() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncompatibleDataLabelPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorectCount() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorectCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorectFirstIndex() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorectFirstIndex", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorectHighBound() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorectHighBound", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorectLastIndex() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorectLastIndex", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorectLowBound() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorectLowBound", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorectMidPoint() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorectMidPoint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorectRotationAngleValue() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorectRotationAngleValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorrectColumnHeading() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorrectColumnHeading", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorrectColumnIndex() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorrectColumnIndex", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorrectColumnWidth() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorrectColumnWidth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorrectCreateStockHighLowCloseChart() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorrectCreateStockHighLowCloseChart", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorrectCreateStockOpenHighLowCloseChart() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorrectCreateStockOpenHighLowCloseChart", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorrectCreateStockVolumeHighLowCloseChart() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorrectCreateStockVolumeHighLowCloseChart", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorrectCreateStockVolumeOpenHighLowCloseChart() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorrectCreateStockVolumeOpenHighLowCloseChart", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorrectErrorBarsCollectionCount() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorrectErrorBarsCollectionCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorrectIndentValue() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorrectIndentValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorrectIndexToInsert() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorrectIndexToInsert", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorrectReferenceExpression() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorrectReferenceExpression", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorrectReferenceExpressionInDefinedName() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorrectReferenceExpressionInDefinedName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorrectRowHeading() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorrectRowHeading", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorrectRowHeight() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorrectRowHeight", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIncorrectRowIndex() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIncorrectRowIndex", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorIndexOutOfRange() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorIndexOutOfRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorInParseLine() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorInParseLine", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorInplaceComboBoxMustBeUseRangeOrTextData() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorInplaceComboBoxMustBeUseRangeOrTextData", resourceCulture)
        End Get
    End Property
    
End Class
