Partial Public Class XtraReports

    Public Shared ReadOnly Property FRSForm_TTip_ClearRules() As String
        Get
            Return ResourceManager.GetString("FRSForm_TTip_ClearRules", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FRSForm_TTip_CloneRule() As String
        Get
            Return ResourceManager.GetString("FRSForm_TTip_CloneRule", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FRSForm_TTip_PurgeRules() As String
        Get
            Return ResourceManager.GetString("FRSForm_TTip_PurgeRules", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FRSForm_TTip_RemoveRule() As String
        Get
            Return ResourceManager.GetString("FRSForm_TTip_RemoveRule", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Gallery_Msg_ApplyLayoutToBand() As String
        Get
            Return ResourceManager.GetString("Gallery_Msg_ApplyLayoutToBand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Gallery_Msg_ApplyLayoutToReport() As String
        Get
            Return ResourceManager.GetString("Gallery_Msg_ApplyLayoutToReport", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Gallery_Msg_ImportError() As String
        Get
            Return ResourceManager.GetString("Gallery_Msg_ImportError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Gallery_Msg_ImportFromFile() As String
        Get
            Return ResourceManager.GetString("Gallery_Msg_ImportFromFile", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Gallery_Msg_ItemRemoved() As String
        Get
            Return ResourceManager.GetString("Gallery_Msg_ItemRemoved", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Gallery_Msg_RestoreRemovedItem() As String
        Get
            Return ResourceManager.GetString("Gallery_Msg_RestoreRemovedItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Gallery_NewFolder() As String
        Get
            Return ResourceManager.GetString("Gallery_NewFolder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property GroupSort_AddGroup() As String
        Get
            Return ResourceManager.GetString("GroupSort_AddGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property GroupSort_AddSort() As String
        Get
            Return ResourceManager.GetString("GroupSort_AddSort", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property GroupSort_Delete() As String
        Get
            Return ResourceManager.GetString("GroupSort_Delete", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property GroupSort_MoveDown() As String
        Get
            Return ResourceManager.GetString("GroupSort_MoveDown", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property GroupSort_MoveUp() As String
        Get
            Return ResourceManager.GetString("GroupSort_MoveUp", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ApplyChangesQuestion() As String
        Get
            Return ResourceManager.GetString("Msg_ApplyChangesQuestion", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_CannotObtainDataColumns() As String
        Get
            Return ResourceManager.GetString("Msg_CannotObtainDataColumns", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_CantFitBarcodeToControlBounds() As String
        Get
            Return ResourceManager.GetString("Msg_CantFitBarcodeToControlBounds", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_Caption() As String
        Get
            Return ResourceManager.GetString("Msg_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ComplexControlPlacingError() As String
        Get
            Return ResourceManager.GetString("Msg_ComplexControlPlacingError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_CreateReportInstance() As String
        Get
            Return ResourceManager.GetString("Msg_CreateReportInstance", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_CreateSomeInstance() As String
        Get
            Return ResourceManager.GetString("Msg_CreateSomeInstance", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_CyclicBookmarks() As String
        Get
            Return ResourceManager.GetString("Msg_CyclicBookmarks", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_CyclicBoormarks() As String
        Get
            Return ResourceManager.GetString("Msg_CyclicBoormarks", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_DataSetConversion_CannotProcessQuery() As String
        Get
            Return ResourceManager.GetString("Msg_DataSetConversion_CannotProcessQuery", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_DataSetConversion_FoundedIssuesQuestion() As String
        Get
            Return ResourceManager.GetString("Msg_DataSetConversion_FoundedIssuesQuestion", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_DataSetConversion_OleDbDataProviderNotSupported() As String
        Get
            Return ResourceManager.GetString("Msg_DataSetConversion_OleDbDataProviderNotSupported", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_DataSetConversion_OleDbProviderNotFound() As String
        Get
            Return ResourceManager.GetString("Msg_DataSetConversion_OleDbProviderNotFound", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_DataSetConversion_Question() As String
        Get
            Return ResourceManager.GetString("Msg_DataSetConversion_Question", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_DontSupportMulticolumn() As String
        Get
            Return ResourceManager.GetString("Msg_DontSupportMulticolumn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_DuplicatedNameUsage() As String
        Get
            Return ResourceManager.GetString("Msg_DuplicatedNameUsage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ErrorTitle() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_FileContentCorrupted() As String
        Get
            Return ResourceManager.GetString("Msg_FileContentCorrupted", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_FileCorrupted() As String
        Get
            Return ResourceManager.GetString("Msg_FileCorrupted", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_FileNotFound() As String
        Get
            Return ResourceManager.GetString("Msg_FileNotFound", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_FillDataError() As String
        Get
            Return ResourceManager.GetString("Msg_FillDataError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_GroupSortNoDataSource() As String
        Get
            Return ResourceManager.GetString("Msg_GroupSortNoDataSource", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_GroupSortWarning() As String
        Get
            Return ResourceManager.GetString("Msg_GroupSortWarning", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_HierarchyPrintOptions_InvalidFields() As String
        Get
            Return ResourceManager.GetString("Msg_HierarchyPrintOptions_InvalidFields", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_HierarchyPrintOptions_SameKeyAndParentFields() As String
        Get
            Return ResourceManager.GetString("Msg_HierarchyPrintOptions_SameKeyAndParentFields", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_IncorrectArgument() As String
        Get
            Return ResourceManager.GetString("Msg_IncorrectArgument", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_IncorrectBandType() As String
        Get
            Return ResourceManager.GetString("Msg_IncorrectBandType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_IncorrectPadding() As String
        Get
            Return ResourceManager.GetString("Msg_IncorrectPadding", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidBarcodeText() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidBarcodeText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidBarcodeTextFormat() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidBarcodeTextFormat", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidCondition() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidCondition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidDrillDownControl() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidDrillDownControl", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidExpression() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidExpression", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidExpressionEx() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidExpressionEx", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidInsertControlOperation() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidInsertControlOperation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidLeaderSymbolForXrTocLevel() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidLeaderSymbolForXrTocLevel", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidMethodCall() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidMethodCall", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidNameUsage() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidNameUsage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidOperationForInheritedReport() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidOperationForInheritedReport", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidReportSource() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidReportSource", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidXrTocInstance() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidXrTocInstance", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidXrTocInstanceInBand() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidXrTocInstanceInBand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvPropName() As String
        Get
            Return ResourceManager.GetString("Msg_InvPropName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_LargeText() As String
        Get
            Return ResourceManager.GetString("Msg_LargeText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_NoBookmarksWereFoundInReportForXrToc() As String
        Get
            Return ResourceManager.GetString("Msg_NoBookmarksWereFoundInReportForXrToc", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_NoCustomFunction() As String
        Get
            Return ResourceManager.GetString("Msg_NoCustomFunction", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_NoEmptySummaryArgumentSupported() As String
        Get
            Return ResourceManager.GetString("Msg_NoEmptySummaryArgumentSupported", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_NoLibrariesToExecuteScripts() As String
        Get
            Return ResourceManager.GetString("Msg_NoLibrariesToExecuteScripts", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_NoNestedAggregateSupported() As String
        Get
            Return ResourceManager.GetString("Msg_NoNestedAggregateSupported", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_NoNestedSummarySupported() As String
        Get
            Return ResourceManager.GetString("Msg_NoNestedSummarySupported", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_NoSummaryNestAggregateSupported() As String
        Get
            Return ResourceManager.GetString("Msg_NoSummaryNestAggregateSupported", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_NotEnoughMemoryToPaint() As String
        Get
            Return ResourceManager.GetString("Msg_NotEnoughMemoryToPaint", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ParameterBindingValueTypeMismatch() As String
        Get
            Return ResourceManager.GetString("Msg_ParameterBindingValueTypeMismatch", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_PlacingXrTocIntoIncorrectContainer() As String
        Get
            Return ResourceManager.GetString("Msg_PlacingXrTocIntoIncorrectContainer", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ReportImporting() As String
        Get
            Return ResourceManager.GetString("Msg_ReportImporting", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ReservedNameUsage() As String
        Get
            Return ResourceManager.GetString("Msg_ReservedNameUsage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ScriptCodeIsNotCorrect() As String
        Get
            Return ResourceManager.GetString("Msg_ScriptCodeIsNotCorrect", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ScriptCompilationError() As String
        Get
            Return ResourceManager.GetString("Msg_ScriptCompilationError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ScriptError() As String
        Get
            Return ResourceManager.GetString("Msg_ScriptError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ScriptErrorShort() As String
        Get
            Return ResourceManager.GetString("Msg_ScriptErrorShort", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ScriptEventHandlerInvalidArguments() As String
        Get
            Return ResourceManager.GetString("Msg_ScriptEventHandlerInvalidArguments", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ScriptEventHandlerInvalidReturnType() As String
        Get
            Return ResourceManager.GetString("Msg_ScriptEventHandlerInvalidReturnType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ScriptEventHandlerNotFound() As String
        Get
            Return ResourceManager.GetString("Msg_ScriptEventHandlerNotFound", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ScriptExecutionError() As String
        Get
            Return ResourceManager.GetString("Msg_ScriptExecutionError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ScriptingErrorTitle() As String
        Get
            Return ResourceManager.GetString("Msg_ScriptingErrorTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ScriptingPermissionErrorMessage() As String
        Get
            Return ResourceManager.GetString("Msg_ScriptingPermissionErrorMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ScriptLoadingError() As String
        Get
            Return ResourceManager.GetString("Msg_ScriptLoadingError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_SerializationErrorTitle() As String
        Get
            Return ResourceManager.GetString("Msg_SerializationErrorTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ShapeRotationToolTip() As String
        Get
            Return ResourceManager.GetString("Msg_ShapeRotationToolTip", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_SuspiciousCodeLoading() As String
        Get
            Return ResourceManager.GetString("Msg_SuspiciousCodeLoading", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_SuspiciousCodeLoadingCanceled() As String
        Get
            Return ResourceManager.GetString("Msg_SuspiciousCodeLoadingCanceled", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_WarningControlsAreOutOfColumnPrintingArea() As String
        Get
            Return ResourceManager.GetString("Msg_WarningControlsAreOutOfColumnPrintingArea", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_WarningControlsAreOutOfMargin() As String
        Get
            Return ResourceManager.GetString("Msg_WarningControlsAreOutOfMargin", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_WarningControlsAreOverlapped() As String
        Get
            Return ResourceManager.GetString("Msg_WarningControlsAreOverlapped", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_WarningFontNameCantBeEmpty() As String
        Get
            Return ResourceManager.GetString("Msg_WarningFontNameCantBeEmpty", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_WarningRemoveBand() As String
        Get
            Return ResourceManager.GetString("Msg_WarningRemoveBand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_WarningRemoveBands() As String
        Get
            Return ResourceManager.GetString("Msg_WarningRemoveBands", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_WarningRemoveCalculatedFields() As String
        Get
            Return ResourceManager.GetString("Msg_WarningRemoveCalculatedFields", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_WarningRemoveFormattingRules() As String
        Get
            Return ResourceManager.GetString("Msg_WarningRemoveFormattingRules", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_WarningRemoveParameters() As String
        Get
            Return ResourceManager.GetString("Msg_WarningRemoveParameters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_WarningRemoveStyles() As String
        Get
            Return ResourceManager.GetString("Msg_WarningRemoveStyles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_WarningUnsavedReports() As String
        Get
            Return ResourceManager.GetString("Msg_WarningUnsavedReports", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_WrongReportClassName() As String
        Get
            Return ResourceManager.GetString("Msg_WrongReportClassName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MultiColumnDesignMsg1() As String
        Get
            Return ResourceManager.GetString("MultiColumnDesignMsg1", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MultiColumnDesignMsg2() As String
        Get
            Return ResourceManager.GetString("MultiColumnDesignMsg2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewParameterEditorForm_AddNewParameter() As String
        Get
            Return ResourceManager.GetString("NewParameterEditorForm_AddNewParameter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewParameterEditorForm_DataAdapter() As String
        Get
            Return ResourceManager.GetString("NewParameterEditorForm_DataAdapter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewParameterEditorForm_DataMember() As String
        Get
            Return ResourceManager.GetString("NewParameterEditorForm_DataMember", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewParameterEditorForm_DataSource() As String
        Get
            Return ResourceManager.GetString("NewParameterEditorForm_DataSource", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewParameterEditorForm_DisplayMember() As String
        Get
            Return ResourceManager.GetString("NewParameterEditorForm_DisplayMember", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewParameterEditorForm_ValueMember() As String
        Get
            Return ResourceManager.GetString("NewParameterEditorForm_ValueMember", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PanelDesignMsg() As String
        Get
            Return ResourceManager.GetString("PanelDesignMsg", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ParameterEditor_ParameterListPlaceholder() As String
        Get
            Return ResourceManager.GetString("ParameterEditor_ParameterListPlaceholder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ParameterEditor_ParameterSettingsPlaceholder() As String
        Get
            Return ResourceManager.GetString("ParameterEditor_ParameterSettingsPlaceholder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ParametersRequest_Caption() As String
        Get
            Return ResourceManager.GetString("ParametersRequest_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ParametersRequest_Reset() As String
        Get
            Return ResourceManager.GetString("ParametersRequest_Reset", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ParametersRequest_Submit() As String
        Get
            Return ResourceManager.GetString("ParametersRequest_Submit", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotGridForm_GroupMain_Caption() As String
        Get
            Return ResourceManager.GetString("PivotGridForm_GroupMain_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotGridForm_GroupMain_Description() As String
        Get
            Return ResourceManager.GetString("PivotGridForm_GroupMain_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotGridForm_GroupPrinting_Caption() As String
        Get
            Return ResourceManager.GetString("PivotGridForm_GroupPrinting_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotGridForm_GroupPrinting_Description() As String
        Get
            Return ResourceManager.GetString("PivotGridForm_GroupPrinting_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotGridForm_ItemAppearances_Caption() As String
        Get
            Return ResourceManager.GetString("PivotGridForm_ItemAppearances_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotGridForm_ItemAppearances_Description() As String
        Get
            Return ResourceManager.GetString("PivotGridForm_ItemAppearances_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotGridForm_ItemFields_Caption() As String
        Get
            Return ResourceManager.GetString("PivotGridForm_ItemFields_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotGridForm_ItemFields_Description() As String
        Get
            Return ResourceManager.GetString("PivotGridForm_ItemFields_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotGridForm_ItemLayout_Caption() As String
        Get
            Return ResourceManager.GetString("PivotGridForm_ItemLayout_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotGridForm_ItemLayout_Description() As String
        Get
            Return ResourceManager.GetString("PivotGridForm_ItemLayout_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotGridForm_ItemSettings_Caption() As String
        Get
            Return ResourceManager.GetString("PivotGridForm_ItemSettings_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotGridForm_ItemSettings_Description() As String
        Get
            Return ResourceManager.GetString("PivotGridForm_ItemSettings_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotGridFrame_Appearances_DescriptionText() As String
        Get
            Return ResourceManager.GetString("PivotGridFrame_Appearances_DescriptionText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotGridFrame_Fields_ColumnsText() As String
        Get
            Return ResourceManager.GetString("PivotGridFrame_Fields_ColumnsText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotGridFrame_Fields_DescriptionText1() As String
        Get
            Return ResourceManager.GetString("PivotGridFrame_Fields_DescriptionText1", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotGridFrame_Fields_DescriptionText2() As String
        Get
            Return ResourceManager.GetString("PivotGridFrame_Fields_DescriptionText2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotGridFrame_Layouts_DescriptionText() As String
        Get
            Return ResourceManager.GetString("PivotGridFrame_Layouts_DescriptionText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotGridFrame_Layouts_SelectorCaption1() As String
        Get
            Return ResourceManager.GetString("PivotGridFrame_Layouts_SelectorCaption1", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PivotGridFrame_Layouts_SelectorCaption2() As String
        Get
            Return ResourceManager.GetString("PivotGridFrame_Layouts_SelectorCaption2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PrintableComponentContainerDesignMsg() As String
        Get
            Return ResourceManager.GetString("PrintableComponentContainerDesignMsg", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ReportDesignAnalyzer_Error() As String
        Get
            Return ResourceManager.GetString("ReportDesignAnalyzer_Error", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ReportDesignAnalyzer_GridColumn_Code() As String
        Get
            Return ResourceManager.GetString("ReportDesignAnalyzer_GridColumn_Code", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ReportDesignAnalyzer_GridColumn_Description() As String
        Get
            Return ResourceManager.GetString("ReportDesignAnalyzer_GridColumn_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ReportDesignAnalyzer_GridColumn_Source() As String
        Get
            Return ResourceManager.GetString("ReportDesignAnalyzer_GridColumn_Source", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ReportDesignAnalyzer_Message() As String
        Get
            Return ResourceManager.GetString("ReportDesignAnalyzer_Message", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ReportDesignAnalyzer_Script() As String
        Get
            Return ResourceManager.GetString("ReportDesignAnalyzer_Script", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ReportDesignAnalyzer_Warning() As String
        Get
            Return ResourceManager.GetString("ReportDesignAnalyzer_Warning", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RepTabCtl_Designer() As String
        Get
            Return ResourceManager.GetString("RepTabCtl_Designer", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RepTabCtl_HtmlView() As String
        Get
            Return ResourceManager.GetString("RepTabCtl_HtmlView", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RepTabCtl_NoReportStatus() As String
        Get
            Return ResourceManager.GetString("RepTabCtl_NoReportStatus", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RepTabCtl_Preview() As String
        Get
            Return ResourceManager.GetString("RepTabCtl_Preview", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RepTabCtl_ReportStatus() As String
        Get
            Return ResourceManager.GetString("RepTabCtl_ReportStatus", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RepTabCtl_Scripts() As String
        Get
            Return ResourceManager.GetString("RepTabCtl_Scripts", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AddCalculatedField_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AddCalculatedField_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AddCalculatedField_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AddCalculatedField_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AddCalculatedField_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AddCalculatedField_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AddNewDataSource_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AddNewDataSource_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AddNewDataSource_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AddNewDataSource_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AddNewDataSource_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AddNewDataSource_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AddParameter_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AddParameter_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AddParameter_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AddParameter_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AddParameter_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AddParameter_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignBottom_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignBottom_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignBottom_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignBottom_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignBottom_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignBottom_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignHorizontalCenters_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignHorizontalCenters_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignHorizontalCenters_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignHorizontalCenters_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignHorizontalCenters_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignHorizontalCenters_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignLeft_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignLeft_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignLeft_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignLeft_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignLeft_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignLeft_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignRight_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignRight_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignRight_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignRight_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignRight_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignRight_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignToGrid_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignToGrid_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignToGrid_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignToGrid_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignToGrid_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignToGrid_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignTop_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignTop_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignTop_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignTop_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignTop_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignTop_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignVerticalCenters_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignVerticalCenters_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignVerticalCenters_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignVerticalCenters_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_AlignVerticalCenters_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_AlignVerticalCenters_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_BackColor_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_BackColor_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_BackColor_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_BackColor_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_BackColor_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_BackColor_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_BandCollapseAll_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_BandCollapseAll_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_BandCollapseAll_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_BandCollapseAll_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_BandCollapseAll_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_BandCollapseAll_STipTitle", resourceCulture)
        End Get
    End Property

End Class
