Partial Public Class XtraSpreadsheet

    Public Shared ReadOnly Property MenuCmd_MovePivotFieldReferenceToRows() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MovePivotFieldReferenceToRows", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MovePivotFieldReferenceUp() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MovePivotFieldReferenceUp", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MovePivotTable() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MovePivotTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MovePivotTableDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MovePivotTableDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveToNextSheetDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveToNextSheetDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveToPreviousSheetDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveToPreviousSheetDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_NewConditionalFormattingRule() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NewConditionalFormattingRule", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_NewConditionalFormattingRuleDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NewConditionalFormattingRuleDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_None() As String
        Get
            Return ResourceManager.GetString("MenuCmd_None", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_NumericalCountInfoStatusBarCommandCaptionPart() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NumericalCountInfoStatusBarCommandCaptionPart", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_NumericalCountInfoStatusBarCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NumericalCountInfoStatusBarCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_OptionsPivotTable() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OptionsPivotTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_OptionsPivotTableContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OptionsPivotTableContextMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_OptionsPivotTableDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OptionsPivotTableDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_OutlineDialogCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OutlineDialogCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_OutlineDialogCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OutlineDialogCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_OutlineGroupCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OutlineGroupCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_OutlineUngroupCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OutlineUngroupCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupAddPrintArea() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupAddPrintArea", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupAddPrintAreaDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupAddPrintAreaDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupChartsheet() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupChartsheet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupChartsheetDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupChartsheetDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupClearPrintArea() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupClearPrintArea", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupClearPrintAreaDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupClearPrintAreaDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupCustomMargins() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupCustomMargins", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupHeaderFooter() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupHeaderFooter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupHeaderFooterDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupHeaderFooterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupMargins() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupMargins", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupMarginsCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupMarginsCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupMarginsCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupMarginsCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupMarginsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupMarginsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupMorePaperSizes() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupMorePaperSizes", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupPaperKindCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupPaperKindCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupPaperKindCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupPaperKindCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupPrintAreaCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupPrintAreaCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupPrintAreaCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupPrintAreaCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupPrintGridlines() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupPrintGridlines", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupPrintGridlinesDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupPrintGridlinesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupPrintHeadings() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupPrintHeadings", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupPrintHeadingsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupPrintHeadingsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupPrintTitles() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupPrintTitles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupPrintTitlesDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupPrintTitlesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupSetPaperKind() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupSetPaperKind", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupSetPaperKindDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupSetPaperKindDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupSetPrintArea() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupSetPrintArea", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupSetPrintAreaDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupSetPrintAreaDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupSheet() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupSheet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PageSetupSheetDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageSetupSheetDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteBiff12Content() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteBiff12Content", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteBiff12ContentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteBiff12ContentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteBiff5Content() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteBiff5Content", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteBiff5ContentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteBiff5ContentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteBiff8Content() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteBiff8Content", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteBiff8ContentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteBiff8ContentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteBitmap() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteBitmap", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteBitmapDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteBitmapDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteCsvText() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteCsvText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteCsvTextDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteCsvTextDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteDataInterchangeFormat() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteDataInterchangeFormat", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteDataInterchangeFormatDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteDataInterchangeFormatDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteEnhancedMetafile() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteEnhancedMetafile", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteEnhancedMetafileDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteEnhancedMetafileDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteMSODrawingObject() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteMSODrawingObject", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteMSODrawingObjectDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteMSODrawingObjectDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteRtfText() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteRtfText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteRtfTextDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteRtfTextDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteTabDelimitedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteTabDelimitedDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteTabDelimitedText() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteTabDelimitedText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteXmlSpreadsheet() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteXmlSpreadsheet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PasteXmlSpreadsheetDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteXmlSpreadsheetDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotClearFieldFilter() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotClearFieldFilter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotClearFieldFilterDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotClearFieldFilterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotLabelFilterDoesNotBeginWith() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotLabelFilterDoesNotBeginWith", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotLabelFilterDoesNotBeginWithDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotLabelFilterDoesNotBeginWithDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotLabelFilterDoesNotEndWith() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotLabelFilterDoesNotEndWith", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotLabelFilterDoesNotEndWithDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotLabelFilterDoesNotEndWithDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotLabelFilterNotBetween() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotLabelFilterNotBetween", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotLabelFilterNotBetweenDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotLabelFilterNotBetweenDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotSortAscending() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotSortAscending", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotSortAscendingDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotSortAscendingDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotSortAscendingOnlyDates() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotSortAscendingOnlyDates", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotSortAscendingOnlyDatesDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotSortAscendingOnlyDatesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotSortAscendingOnlyNumbers() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotSortAscendingOnlyNumbers", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotSortAscendingOnlyNumbersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotSortAscendingOnlyNumbersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotSortDescending() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotSortDescending", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotSortDescendingDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotSortDescendingDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotSortDescendingOnlyDates() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotSortDescendingOnlyDates", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotSortDescendingOnlyDatesDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotSortDescendingOnlyDatesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotSortDescendingOnlyNumbers() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotSortDescendingOnlyNumbers", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotSortDescendingOnlyNumbersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotSortDescendingOnlyNumbersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableBlankRowsCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableBlankRowsCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableBlankRowsCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableBlankRowsCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableCalculatedField() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableCalculatedField", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableCalculatedItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableCalculatedItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableCalculatedItemSolveOrder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableCalculatedItemSolveOrder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableClearCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableClearCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableClearCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableClearCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableCollapseField() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableCollapseField", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableCollapseFieldContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableCollapseFieldContextMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableCollapseFieldDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableCollapseFieldDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableDateFilters() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableDateFilters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableDateFiltersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableDateFiltersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableDoNotRepeatItemLabels() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableDoNotRepeatItemLabels", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableDoNotShowSubtotals() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableDoNotShowSubtotals", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableExpandCollapseCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableExpandCollapseCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableExpandCollapseCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableExpandCollapseCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableExpandField() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableExpandField", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableExpandFieldContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableExpandFieldContextMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableExpandFieldDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableExpandFieldDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableFieldGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableFieldGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableFieldGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableFieldGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableFieldsFilters() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableFieldsFilters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableFieldsFiltersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableFieldsFiltersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableFieldsItemsSetsCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableFieldsItemsSetsCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableFieldsItemsSetsCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableFieldsItemsSetsCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableGrandTotalsCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableGrandTotalsCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableGrandTotalsCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableGrandTotalsCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableGrandTotalsOffRowsColumns() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableGrandTotalsOffRowsColumns", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableGrandTotalsOnColumnsOnly() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableGrandTotalsOnColumnsOnly", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableGrandTotalsOnRowsColumns() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableGrandTotalsOnRowsColumns", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableGrandTotalsOnRowsOnly() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableGrandTotalsOnRowsOnly", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableGroupSelection() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableGroupSelection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableGroupSelectionContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableGroupSelectionContextMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableGroupSelectionDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableGroupSelectionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableInsertBlankLine() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableInsertBlankLine", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableItemFilter() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableItemFilter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableItemFilterDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableItemFilterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableLabelFilters() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableLabelFilters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableLabelFiltersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableLabelFiltersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableListFormulas() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableListFormulas", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableMoreOptions() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableMoreOptions", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableMoreSortOptions() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableMoreSortOptions", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableRefreshAllCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableRefreshAllCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableRefreshCommandAndCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableRefreshCommandAndCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableRefreshDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableRefreshDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableRemoveBlankLine() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableRemoveBlankLine", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableRepeatAllItemLabels() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableRepeatAllItemLabels", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableReportLayoutCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableReportLayoutCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableReportLayoutCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableReportLayoutCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableSelectCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableSelectCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableSelectCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableSelectCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableShowAllSubtotalsAtBottom() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableShowAllSubtotalsAtBottom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableShowAllSubtotalsAtTop() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableShowAllSubtotalsAtTop", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableShowCompactForm() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableShowCompactForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableShowOutlineForm() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableShowOutlineForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableShowTabularForm() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableShowTabularForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableShowValuesAs() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableShowValuesAs", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableSortCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableSortCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableSortCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableSortCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableSubtotalsCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableSubtotalsCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableSubtotalsCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableSubtotalsCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableSummarizeValuesBy() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableSummarizeValuesBy", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableToggleBandedColumns() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableToggleBandedColumns", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableToggleBandedColumnsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableToggleBandedColumnsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableToggleBandedRows() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableToggleBandedRows", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableToggleBandedRowsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableToggleBandedRowsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableToggleColumnHeaders() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableToggleColumnHeaders", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableToggleColumnHeadersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableToggleColumnHeadersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableToggleRowHeaders() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableToggleRowHeaders", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableToggleRowHeadersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableToggleRowHeadersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_PivotTableUngroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableUngroup", resourceCulture)
        End Get
    End Property
End Class
