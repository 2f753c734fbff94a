Partial Public Class XtraReports

    Public Shared ReadOnly Property UD_Hint_FontUnderline() As String
        Get
            Return ResourceManager.GetString("UD_Hint_FontUnderline", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_ForegroundColor() As String
        Get
            Return ResourceManager.GetString("UD_Hint_ForegroundColor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_JustifyCenter() As String
        Get
            Return ResourceManager.GetString("UD_Hint_JustifyCenter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_JustifyJustify() As String
        Get
            Return ResourceManager.GetString("UD_Hint_JustifyJustify", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_JustifyLeft() As String
        Get
            Return ResourceManager.GetString("UD_Hint_JustifyLeft", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_JustifyRight() As String
        Get
            Return ResourceManager.GetString("UD_Hint_JustifyRight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_MakeSameSizeBoth() As String
        Get
            Return ResourceManager.GetString("UD_Hint_MakeSameSizeBoth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_MakeSameSizeHeight() As String
        Get
            Return ResourceManager.GetString("UD_Hint_MakeSameSizeHeight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_MakeSameSizeSizeToGrid() As String
        Get
            Return ResourceManager.GetString("UD_Hint_MakeSameSizeSizeToGrid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_MakeSameSizeWidth() As String
        Get
            Return ResourceManager.GetString("UD_Hint_MakeSameSizeWidth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_MdiCascade() As String
        Get
            Return ResourceManager.GetString("UD_Hint_MdiCascade", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_MdiTileHorizontal() As String
        Get
            Return ResourceManager.GetString("UD_Hint_MdiTileHorizontal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_MdiTileVertical() As String
        Get
            Return ResourceManager.GetString("UD_Hint_MdiTileVertical", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_NewReport() As String
        Get
            Return ResourceManager.GetString("UD_Hint_NewReport", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_NewWizardReport() As String
        Get
            Return ResourceManager.GetString("UD_Hint_NewWizardReport", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_OpenFile() As String
        Get
            Return ResourceManager.GetString("UD_Hint_OpenFile", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_OrderBringToFront() As String
        Get
            Return ResourceManager.GetString("UD_Hint_OrderBringToFront", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_OrderSendToBack() As String
        Get
            Return ResourceManager.GetString("UD_Hint_OrderSendToBack", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_Paste() As String
        Get
            Return ResourceManager.GetString("UD_Hint_Paste", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_Redo() As String
        Get
            Return ResourceManager.GetString("UD_Hint_Redo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_SaveAll() As String
        Get
            Return ResourceManager.GetString("UD_Hint_SaveAll", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_SaveFile() As String
        Get
            Return ResourceManager.GetString("UD_Hint_SaveFile", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_SaveFileAs() As String
        Get
            Return ResourceManager.GetString("UD_Hint_SaveFileAs", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_SelectAll() As String
        Get
            Return ResourceManager.GetString("UD_Hint_SelectAll", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_SpacingDecrease() As String
        Get
            Return ResourceManager.GetString("UD_Hint_SpacingDecrease", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_SpacingIncrease() As String
        Get
            Return ResourceManager.GetString("UD_Hint_SpacingIncrease", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_SpacingMakeEqual() As String
        Get
            Return ResourceManager.GetString("UD_Hint_SpacingMakeEqual", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_SpacingRemove() As String
        Get
            Return ResourceManager.GetString("UD_Hint_SpacingRemove", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_TabbedInterface() As String
        Get
            Return ResourceManager.GetString("UD_Hint_TabbedInterface", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_Undo() As String
        Get
            Return ResourceManager.GetString("UD_Hint_Undo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_ViewBars() As String
        Get
            Return ResourceManager.GetString("UD_Hint_ViewBars", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_ViewDockPanels() As String
        Get
            Return ResourceManager.GetString("UD_Hint_ViewDockPanels", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_ViewTabs() As String
        Get
            Return ResourceManager.GetString("UD_Hint_ViewTabs", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_Zoom() As String
        Get
            Return ResourceManager.GetString("UD_Hint_Zoom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_ZoomIn() As String
        Get
            Return ResourceManager.GetString("UD_Hint_ZoomIn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Hint_ZoomOut() As String
        Get
            Return ResourceManager.GetString("UD_Hint_ZoomOut", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Msg_ConvertBindings() As String
        Get
            Return ResourceManager.GetString("UD_Msg_ConvertBindings", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Msg_ConvertBindings_LinkText() As String
        Get
            Return ResourceManager.GetString("UD_Msg_ConvertBindings_LinkText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Msg_ConvertBindings_RememberMyChoice() As String
        Get
            Return ResourceManager.GetString("UD_Msg_ConvertBindings_RememberMyChoice", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Msg_ConvertBindingsCaption() As String
        Get
            Return ResourceManager.GetString("UD_Msg_ConvertBindingsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Msg_ConvertPivotGridToCrossTab() As String
        Get
            Return ResourceManager.GetString("UD_Msg_ConvertPivotGridToCrossTab", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Msg_MdiReportChanged() As String
        Get
            Return ResourceManager.GetString("UD_Msg_MdiReportChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Msg_ReportChanged() As String
        Get
            Return ResourceManager.GetString("UD_Msg_ReportChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Msg_ReportSourceUrlNotFound() As String
        Get
            Return ResourceManager.GetString("UD_Msg_ReportSourceUrlNotFound", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Msg_RevertCrossTabToPivotGrid() As String
        Get
            Return ResourceManager.GetString("UD_Msg_RevertCrossTabToPivotGrid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_PropertyGrid_Menu_ItemExpression() As String
        Get
            Return ResourceManager.GetString("UD_PropertyGrid_Menu_ItemExpression", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_PropertyGrid_NotSetText() As String
        Get
            Return ResourceManager.GetString("UD_PropertyGrid_NotSetText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_PropertyGrid_TabAppearance() As String
        Get
            Return ResourceManager.GetString("UD_PropertyGrid_TabAppearance", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_PropertyGrid_TabBehavior() As String
        Get
            Return ResourceManager.GetString("UD_PropertyGrid_TabBehavior", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_PropertyGrid_TabData() As String
        Get
            Return ResourceManager.GetString("UD_PropertyGrid_TabData", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_PropertyGrid_TabFavorites() As String
        Get
            Return ResourceManager.GetString("UD_PropertyGrid_TabFavorites", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_PropertyGrid_TabFavorites_Description() As String
        Get
            Return ResourceManager.GetString("UD_PropertyGrid_TabFavorites_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_PropertyGrid_TabFavorites_EmptyText() As String
        Get
            Return ResourceManager.GetString("UD_PropertyGrid_TabFavorites_EmptyText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_PropertyGrid_TabMiscellaneous() As String
        Get
            Return ResourceManager.GetString("UD_PropertyGrid_TabMiscellaneous", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_PropertyGrid_TabPageSettings() As String
        Get
            Return ResourceManager.GetString("UD_PropertyGrid_TabPageSettings", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_PropertyGrid_TabProperties() As String
        Get
            Return ResourceManager.GetString("UD_PropertyGrid_TabProperties", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_ReportDesigner() As String
        Get
            Return ResourceManager.GetString("UD_ReportDesigner", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_SaveFileDialog_DialogFilter() As String
        Get
            Return ResourceManager.GetString("UD_SaveFileDialog_DialogFilter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Title_ErrorList() As String
        Get
            Return ResourceManager.GetString("UD_Title_ErrorList", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Title_FieldList() As String
        Get
            Return ResourceManager.GetString("UD_Title_FieldList", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Title_FieldList_AddNewDataSourceText() As String
        Get
            Return ResourceManager.GetString("UD_Title_FieldList_AddNewDataSourceText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Title_FieldList_NoneNodeText() As String
        Get
            Return ResourceManager.GetString("UD_Title_FieldList_NoneNodeText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Title_FieldList_NonePickerNodeText() As String
        Get
            Return ResourceManager.GetString("UD_Title_FieldList_NonePickerNodeText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Title_FieldList_ProjectObjectsText() As String
        Get
            Return ResourceManager.GetString("UD_Title_FieldList_ProjectObjectsText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Title_GroupAndSort() As String
        Get
            Return ResourceManager.GetString("UD_Title_GroupAndSort", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Title_PropertyGrid() As String
        Get
            Return ResourceManager.GetString("UD_Title_PropertyGrid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Title_ReportExplorer() As String
        Get
            Return ResourceManager.GetString("UD_Title_ReportExplorer", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Title_ReportExplorer_Components() As String
        Get
            Return ResourceManager.GetString("UD_Title_ReportExplorer_Components", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Title_ReportExplorer_DataSources() As String
        Get
            Return ResourceManager.GetString("UD_Title_ReportExplorer_DataSources", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Title_ReportExplorer_FormattingRules() As String
        Get
            Return ResourceManager.GetString("UD_Title_ReportExplorer_FormattingRules", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Title_ReportExplorer_NullControl() As String
        Get
            Return ResourceManager.GetString("UD_Title_ReportExplorer_NullControl", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Title_ReportExplorer_Styles() As String
        Get
            Return ResourceManager.GetString("UD_Title_ReportExplorer_Styles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Title_ReportGallery() As String
        Get
            Return ResourceManager.GetString("UD_Title_ReportGallery", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_Title_ToolBox() As String
        Get
            Return ResourceManager.GetString("UD_Title_ToolBox", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_AlignBottom() As String
        Get
            Return ResourceManager.GetString("UD_TTip_AlignBottom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_AlignHorizontalCenters() As String
        Get
            Return ResourceManager.GetString("UD_TTip_AlignHorizontalCenters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_AlignLeft() As String
        Get
            Return ResourceManager.GetString("UD_TTip_AlignLeft", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_AlignRight() As String
        Get
            Return ResourceManager.GetString("UD_TTip_AlignRight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_AlignToGrid() As String
        Get
            Return ResourceManager.GetString("UD_TTip_AlignToGrid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_AlignTop() As String
        Get
            Return ResourceManager.GetString("UD_TTip_AlignTop", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_AlignVerticalCenters() As String
        Get
            Return ResourceManager.GetString("UD_TTip_AlignVerticalCenters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_BringToFront() As String
        Get
            Return ResourceManager.GetString("UD_TTip_BringToFront", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_CenterHorizontally() As String
        Get
            Return ResourceManager.GetString("UD_TTip_CenterHorizontally", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_CenterVertically() As String
        Get
            Return ResourceManager.GetString("UD_TTip_CenterVertically", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_DataMemberDescription() As String
        Get
            Return ResourceManager.GetString("UD_TTip_DataMemberDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_DataTypeDescription() As String
        Get
            Return ResourceManager.GetString("UD_TTip_DataTypeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_EditCopy() As String
        Get
            Return ResourceManager.GetString("UD_TTip_EditCopy", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_EditCut() As String
        Get
            Return ResourceManager.GetString("UD_TTip_EditCut", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_EditPaste() As String
        Get
            Return ResourceManager.GetString("UD_TTip_EditPaste", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_FileOpen() As String
        Get
            Return ResourceManager.GetString("UD_TTip_FileOpen", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_FileSave() As String
        Get
            Return ResourceManager.GetString("UD_TTip_FileSave", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_FormatAlignLeft() As String
        Get
            Return ResourceManager.GetString("UD_TTip_FormatAlignLeft", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_FormatAlignRight() As String
        Get
            Return ResourceManager.GetString("UD_TTip_FormatAlignRight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_FormatBackColor() As String
        Get
            Return ResourceManager.GetString("UD_TTip_FormatBackColor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_FormatBold() As String
        Get
            Return ResourceManager.GetString("UD_TTip_FormatBold", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_FormatCenter() As String
        Get
            Return ResourceManager.GetString("UD_TTip_FormatCenter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_FormatFontName() As String
        Get
            Return ResourceManager.GetString("UD_TTip_FormatFontName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_FormatFontSize() As String
        Get
            Return ResourceManager.GetString("UD_TTip_FormatFontSize", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_FormatForeColor() As String
        Get
            Return ResourceManager.GetString("UD_TTip_FormatForeColor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_FormatItalic() As String
        Get
            Return ResourceManager.GetString("UD_TTip_FormatItalic", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_FormatJustify() As String
        Get
            Return ResourceManager.GetString("UD_TTip_FormatJustify", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_FormatUnderline() As String
        Get
            Return ResourceManager.GetString("UD_TTip_FormatUnderline", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_HorizSpaceConcatenate() As String
        Get
            Return ResourceManager.GetString("UD_TTip_HorizSpaceConcatenate", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_HorizSpaceDecrease() As String
        Get
            Return ResourceManager.GetString("UD_TTip_HorizSpaceDecrease", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_HorizSpaceIncrease() As String
        Get
            Return ResourceManager.GetString("UD_TTip_HorizSpaceIncrease", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_HorizSpaceMakeEqual() As String
        Get
            Return ResourceManager.GetString("UD_TTip_HorizSpaceMakeEqual", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_ItemDescription() As String
        Get
            Return ResourceManager.GetString("UD_TTip_ItemDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_Redo() As String
        Get
            Return ResourceManager.GetString("UD_TTip_Redo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_SendToBack() As String
        Get
            Return ResourceManager.GetString("UD_TTip_SendToBack", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_SizeToControl() As String
        Get
            Return ResourceManager.GetString("UD_TTip_SizeToControl", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_SizeToControlHeight() As String
        Get
            Return ResourceManager.GetString("UD_TTip_SizeToControlHeight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_SizeToControlWidth() As String
        Get
            Return ResourceManager.GetString("UD_TTip_SizeToControlWidth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_SizeToGrid() As String
        Get
            Return ResourceManager.GetString("UD_TTip_SizeToGrid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_TableDescription() As String
        Get
            Return ResourceManager.GetString("UD_TTip_TableDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_Undo() As String
        Get
            Return ResourceManager.GetString("UD_TTip_Undo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_VertSpaceConcatenate() As String
        Get
            Return ResourceManager.GetString("UD_TTip_VertSpaceConcatenate", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_VertSpaceDecrease() As String
        Get
            Return ResourceManager.GetString("UD_TTip_VertSpaceDecrease", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_VertSpaceIncrease() As String
        Get
            Return ResourceManager.GetString("UD_TTip_VertSpaceIncrease", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_TTip_VertSpaceMakeEqual() As String
        Get
            Return ResourceManager.GetString("UD_TTip_VertSpaceMakeEqual", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_XtraReportsPointerItemCaption() As String
        Get
            Return ResourceManager.GetString("UD_XtraReportsPointerItemCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UD_XtraReportsToolboxCategoryName() As String
        Get
            Return ResourceManager.GetString("UD_XtraReportsToolboxCategoryName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_About() As String
        Get
            Return ResourceManager.GetString("Verb_About", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_AddFieldToArea() As String
        Get
            Return ResourceManager.GetString("Verb_AddFieldToArea", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_Bind() As String
        Get
            Return ResourceManager.GetString("Verb_Bind", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_ConvertPivotGridToCrossTab() As String
        Get
            Return ResourceManager.GetString("Verb_ConvertPivotGridToCrossTab", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_ConvertToExpressions() As String
        Get
            Return ResourceManager.GetString("Verb_ConvertToExpressions", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_Delete() As String
        Get
            Return ResourceManager.GetString("Verb_Delete", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_EditBands() As String
        Get
            Return ResourceManager.GetString("Verb_EditBands", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_EditBindings() As String
        Get
            Return ResourceManager.GetString("Verb_EditBindings", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_EditGroupFields() As String
        Get
            Return ResourceManager.GetString("Verb_EditGroupFields", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_EditLocalization() As String
        Get
            Return ResourceManager.GetString("Verb_EditLocalization", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_EditText() As String
        Get
            Return ResourceManager.GetString("Verb_EditText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_Export() As String
        Get
            Return ResourceManager.GetString("Verb_Export", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_FormatString() As String
        Get
            Return ResourceManager.GetString("Verb_FormatString", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_Import() As String
        Get
            Return ResourceManager.GetString("Verb_Import", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_Insert() As String
        Get
            Return ResourceManager.GetString("Verb_Insert", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_LoadReportTemplate() As String
        Get
            Return ResourceManager.GetString("Verb_LoadReportTemplate", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_ReportWizard() As String
        Get
            Return ResourceManager.GetString("Verb_ReportWizard", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_RevertCrossTabToPivotGrid() As String
        Get
            Return ResourceManager.GetString("Verb_RevertCrossTabToPivotGrid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_RTFClear() As String
        Get
            Return ResourceManager.GetString("Verb_RTFClear", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_RTFLoad() As String
        Get
            Return ResourceManager.GetString("Verb_RTFLoad", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_RunDesigner() As String
        Get
            Return ResourceManager.GetString("Verb_RunDesigner", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_Save() As String
        Get
            Return ResourceManager.GetString("Verb_Save", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Verb_SummaryWizard() As String
        Get
            Return ResourceManager.GetString("Verb_SummaryWizard", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WAvgDisplayName() As String
        Get
            Return ResourceManager.GetString("WAvgDisplayName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Wizard_PageChooseFields_Msg() As String
        Get
            Return ResourceManager.GetString("Wizard_PageChooseFields_Msg", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Wizard_PageMapTemplateFields_DataSourceName() As String
        Get
            Return ResourceManager.GetString("Wizard_PageMapTemplateFields_DataSourceName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Wizard_ReportColorScheme_Azure() As String
        Get
            Return ResourceManager.GetString("Wizard_ReportColorScheme_Azure", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Wizard_ReportColorScheme_Blue() As String
        Get
            Return ResourceManager.GetString("Wizard_ReportColorScheme_Blue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Wizard_ReportColorScheme_ColdGrey() As String
        Get
            Return ResourceManager.GetString("Wizard_ReportColorScheme_ColdGrey", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Wizard_ReportColorScheme_Coral() As String
        Get
            Return ResourceManager.GetString("Wizard_ReportColorScheme_Coral", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Wizard_ReportColorScheme_Cream() As String
        Get
            Return ResourceManager.GetString("Wizard_ReportColorScheme_Cream", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Wizard_ReportColorScheme_Custom() As String
        Get
            Return ResourceManager.GetString("Wizard_ReportColorScheme_Custom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Wizard_ReportColorScheme_Grey() As String
        Get
            Return ResourceManager.GetString("Wizard_ReportColorScheme_Grey", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Wizard_ReportColorScheme_JeansBlue() As String
        Get
            Return ResourceManager.GetString("Wizard_ReportColorScheme_JeansBlue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Wizard_ReportColorScheme_LightBlue() As String
        Get
            Return ResourceManager.GetString("Wizard_ReportColorScheme_LightBlue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Wizard_ReportColorScheme_LightGreen() As String
        Get
            Return ResourceManager.GetString("Wizard_ReportColorScheme_LightGreen", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Wizard_ReportColorScheme_Mint() As String
        Get
            Return ResourceManager.GetString("Wizard_ReportColorScheme_Mint", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Wizard_ReportColorScheme_Raspberry() As String
        Get
            Return ResourceManager.GetString("Wizard_ReportColorScheme_Raspberry", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Wizard_ReportColorScheme_Red() As String
        Get
            Return ResourceManager.GetString("Wizard_ReportColorScheme_Red", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Wizard_ReportColorScheme_Violet() As String
        Get
            Return ResourceManager.GetString("Wizard_ReportColorScheme_Violet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Wizard_ReportColorScheme_Yellow() As String
        Get
            Return ResourceManager.GetString("Wizard_ReportColorScheme_Yellow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property XRPdfContent_Content() As String
        Get
            Return ResourceManager.GetString("XRPdfContent_Content", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property XRSubreport_NameInfo() As String
        Get
            Return ResourceManager.GetString("XRSubreport_NameInfo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property XRSubreport_NullReportSourceInfo() As String
        Get
            Return ResourceManager.GetString("XRSubreport_NullReportSourceInfo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property XRSubreport_ReportSourceInfo() As String
        Get
            Return ResourceManager.GetString("XRSubreport_ReportSourceInfo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property XRSubreport_ReportSourceUrlInfo() As String
        Get
            Return ResourceManager.GetString("XRSubreport_ReportSourceUrlInfo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property XRTableOfContents_LevelCollectionEditor_Title() As String
        Get
            Return ResourceManager.GetString("XRTableOfContents_LevelCollectionEditor_Title", resourceCulture)
        End Get
    End Property

End Class
