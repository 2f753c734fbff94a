Option Strict On
Option Explicit On

Imports System


Partial Public Class XtraReports
    
    Public Shared ReadOnly Property RibbonXRDesign_TableSelectTable_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableSelectTable_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableSelectTable_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableSelectTable_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableSelectTable_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableSelectTable_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableSplitCells_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableSplitCells_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableSplitCells_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableSplitCells_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableSplitCells_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableSplitCells_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ToolboxControlsPage() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ToolboxControlsPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_Undo_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Undo_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_Undo_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Undo_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_Undo_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Undo_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ValidateScripts_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ValidateScripts_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ValidateScripts_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ValidateScripts_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertAlignBottom_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertAlignBottom_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertAlignBottom_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertAlignBottom_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertAlignBottom_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertAlignBottom_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertAlignMiddle_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertAlignMiddle_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertAlignMiddle_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertAlignMiddle_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertAlignMiddle_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertAlignMiddle_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertAlignTop_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertAlignTop_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertAlignTop_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertAlignTop_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertAlignTop_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertAlignTop_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertSpaceConcatenate_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertSpaceConcatenate_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertSpaceConcatenate_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertSpaceConcatenate_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertSpaceConcatenate_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertSpaceConcatenate_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertSpaceDecrease_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertSpaceDecrease_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertSpaceDecrease_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertSpaceDecrease_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertSpaceDecrease_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertSpaceDecrease_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertSpaceIncrease_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertSpaceIncrease_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertSpaceIncrease_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertSpaceIncrease_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertSpaceIncrease_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertSpaceIncrease_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertSpaceMakeEqual_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertSpaceMakeEqual_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertSpaceMakeEqual_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertSpaceMakeEqual_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_VertSpaceMakeEqual_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_VertSpaceMakeEqual_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_Windows_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Windows_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_Windows_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Windows_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_Windows_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Windows_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_Zoom_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Zoom_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_Zoom_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Zoom_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_Zoom_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Zoom_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ZoomExact_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ZoomExact_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ZoomIn_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ZoomIn_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ZoomIn_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ZoomIn_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ZoomIn_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ZoomIn_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ZoomOut_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ZoomOut_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ZoomOut_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ZoomOut_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ZoomOut_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ZoomOut_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ScriptEditor_ClickValidate() As String
        Get
            Return ResourceManager.GetString("ScriptEditor_ClickValidate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ScriptEditor_ErrorColumn() As String
        Get
            Return ResourceManager.GetString("ScriptEditor_ErrorColumn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ScriptEditor_ErrorDescription() As String
        Get
            Return ResourceManager.GetString("ScriptEditor_ErrorDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ScriptEditor_ErrorLine() As String
        Get
            Return ResourceManager.GetString("ScriptEditor_ErrorLine", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ScriptEditor_NewString() As String
        Get
            Return ResourceManager.GetString("ScriptEditor_NewString", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ScriptEditor_ScriptHasBeenChanged() As String
        Get
            Return ResourceManager.GetString("ScriptEditor_ScriptHasBeenChanged", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ScriptEditor_ScriptsAreValid() As String
        Get
            Return ResourceManager.GetString("ScriptEditor_ScriptsAreValid", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ScriptEditor_Validate() As String
        Get
            Return ResourceManager.GetString("ScriptEditor_Validate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SR_Height() As String
        Get
            Return ResourceManager.GetString("SR_Height", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SR_Horizontal_Pitch() As String
        Get
            Return ResourceManager.GetString("SR_Horizontal_Pitch", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SR_Number_Across() As String
        Get
            Return ResourceManager.GetString("SR_Number_Across", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SR_Number_Down() As String
        Get
            Return ResourceManager.GetString("SR_Number_Down", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SR_Side_Margins() As String
        Get
            Return ResourceManager.GetString("SR_Side_Margins", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SR_Top_Margin() As String
        Get
            Return ResourceManager.GetString("SR_Top_Margin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SR_Vertical_Pitch() As String
        Get
            Return ResourceManager.GetString("SR_Vertical_Pitch", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SR_Width() As String
        Get
            Return ResourceManager.GetString("SR_Width", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SSForm_Btn_Close() As String
        Get
            Return ResourceManager.GetString("SSForm_Btn_Close", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SSForm_Caption() As String
        Get
            Return ResourceManager.GetString("SSForm_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SSForm_Msg_FileFilter() As String
        Get
            Return ResourceManager.GetString("SSForm_Msg_FileFilter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SSForm_Msg_InvalidFileFormat() As String
        Get
            Return ResourceManager.GetString("SSForm_Msg_InvalidFileFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SSForm_Msg_MoreThanOneStyle() As String
        Get
            Return ResourceManager.GetString("SSForm_Msg_MoreThanOneStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SSForm_Msg_NoStyleSelected() As String
        Get
            Return ResourceManager.GetString("SSForm_Msg_NoStyleSelected", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SSForm_Msg_SelectedStylesText() As String
        Get
            Return ResourceManager.GetString("SSForm_Msg_SelectedStylesText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SSForm_Msg_StyleNamePreviewPostfix() As String
        Get
            Return ResourceManager.GetString("SSForm_Msg_StyleNamePreviewPostfix", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SSForm_Msg_StyleSheetError() As String
        Get
            Return ResourceManager.GetString("SSForm_Msg_StyleSheetError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SSForm_TTip_AddStyle() As String
        Get
            Return ResourceManager.GetString("SSForm_TTip_AddStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SSForm_TTip_ClearStyles() As String
        Get
            Return ResourceManager.GetString("SSForm_TTip_ClearStyles", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SSForm_TTip_CloneStyle() As String
        Get
            Return ResourceManager.GetString("SSForm_TTip_CloneStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SSForm_TTip_LoadStyles() As String
        Get
            Return ResourceManager.GetString("SSForm_TTip_LoadStyles", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SSForm_TTip_PurgeStyles() As String
        Get
            Return ResourceManager.GetString("SSForm_TTip_PurgeStyles", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SSForm_TTip_RemoveStyle() As String
        Get
            Return ResourceManager.GetString("SSForm_TTip_RemoveStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SSForm_TTip_SaveStyles() As String
        Get
            Return ResourceManager.GetString("SSForm_TTip_SaveStyles", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Capt_Format() As String
        Get
            Return ResourceManager.GetString("STag_Capt_Format", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Capt_Tasks() As String
        Get
            Return ResourceManager.GetString("STag_Capt_Tasks", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Name_Bands() As String
        Get
            Return ResourceManager.GetString("STag_Name_Bands", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Name_Checked() As String
        Get
            Return ResourceManager.GetString("STag_Name_Checked", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Name_ColumnCount() As String
        Get
            Return ResourceManager.GetString("STag_Name_ColumnCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Name_ColumnLayout() As String
        Get
            Return ResourceManager.GetString("STag_Name_ColumnLayout", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Name_ColumnMode() As String
        Get
            Return ResourceManager.GetString("STag_Name_ColumnMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Name_ColumnSpacing() As String
        Get
            Return ResourceManager.GetString("STag_Name_ColumnSpacing", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Name_ColumnWidth() As String
        Get
            Return ResourceManager.GetString("STag_Name_ColumnWidth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Name_DataBinding() As String
        Get
            Return ResourceManager.GetString("STag_Name_DataBinding", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Name_ExpressionBinding() As String
        Get
            Return ResourceManager.GetString("STag_Name_ExpressionBinding", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Name_FieldArea() As String
        Get
            Return ResourceManager.GetString("STag_Name_FieldArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Name_FormatString() As String
        Get
            Return ResourceManager.GetString("STag_Name_FormatString", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Name_Height() As String
        Get
            Return ResourceManager.GetString("STag_Name_Height", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Name_HtmlDataBinding() As String
        Get
            Return ResourceManager.GetString("STag_Name_HtmlDataBinding", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Name_HtmlExpressionBinding() As String
        Get
            Return ResourceManager.GetString("STag_Name_HtmlExpressionBinding", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Name_MailMerge() As String
        Get
            Return ResourceManager.GetString("STag_Name_MailMerge", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Name_PreviewRowCount() As String
        Get
            Return ResourceManager.GetString("STag_Name_PreviewRowCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Name_RtfDataBinding() As String
        Get
            Return ResourceManager.GetString("STag_Name_RtfDataBinding", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Name_RtfExpressionBinding() As String
        Get
            Return ResourceManager.GetString("STag_Name_RtfExpressionBinding", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Name_SummaryFunc() As String
        Get
            Return ResourceManager.GetString("STag_Name_SummaryFunc", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property STag_Name_SummaryRunning() As String
        Get
            Return ResourceManager.GetString("STag_Name_SummaryRunning", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SubreportDesigner_EditParameterBindings() As String
        Get
            Return ResourceManager.GetString("SubreportDesigner_EditParameterBindings", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_AlignBottoms() As String
        Get
            Return ResourceManager.GetString("UD_Capt_AlignBottoms", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_AlignCenters() As String
        Get
            Return ResourceManager.GetString("UD_Capt_AlignCenters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_AlignLefts() As String
        Get
            Return ResourceManager.GetString("UD_Capt_AlignLefts", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_AlignMiddles() As String
        Get
            Return ResourceManager.GetString("UD_Capt_AlignMiddles", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_AlignRights() As String
        Get
            Return ResourceManager.GetString("UD_Capt_AlignRights", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_AlignToGrid() As String
        Get
            Return ResourceManager.GetString("UD_Capt_AlignToGrid", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_AlignTops() As String
        Get
            Return ResourceManager.GetString("UD_Capt_AlignTops", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_BackGroundColor() As String
        Get
            Return ResourceManager.GetString("UD_Capt_BackGroundColor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_CenterInFormHorizontally() As String
        Get
            Return ResourceManager.GetString("UD_Capt_CenterInFormHorizontally", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_CenterInFormVertically() As String
        Get
            Return ResourceManager.GetString("UD_Capt_CenterInFormVertically", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_Close() As String
        Get
            Return ResourceManager.GetString("UD_Capt_Close", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_Copy() As String
        Get
            Return ResourceManager.GetString("UD_Capt_Copy", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_Cut() As String
        Get
            Return ResourceManager.GetString("UD_Capt_Cut", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_Delete() As String
        Get
            Return ResourceManager.GetString("UD_Capt_Delete", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_Exit() As String
        Get
            Return ResourceManager.GetString("UD_Capt_Exit", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_FontBold() As String
        Get
            Return ResourceManager.GetString("UD_Capt_FontBold", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_FontItalic() As String
        Get
            Return ResourceManager.GetString("UD_Capt_FontItalic", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_FontUnderline() As String
        Get
            Return ResourceManager.GetString("UD_Capt_FontUnderline", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_ForegroundColor() As String
        Get
            Return ResourceManager.GetString("UD_Capt_ForegroundColor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_FormattingToolbarName() As String
        Get
            Return ResourceManager.GetString("UD_Capt_FormattingToolbarName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_JustifyCenter() As String
        Get
            Return ResourceManager.GetString("UD_Capt_JustifyCenter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_JustifyJustify() As String
        Get
            Return ResourceManager.GetString("UD_Capt_JustifyJustify", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_JustifyLeft() As String
        Get
            Return ResourceManager.GetString("UD_Capt_JustifyLeft", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_JustifyRight() As String
        Get
            Return ResourceManager.GetString("UD_Capt_JustifyRight", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_LayoutToolbarName() As String
        Get
            Return ResourceManager.GetString("UD_Capt_LayoutToolbarName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_MainMenuName() As String
        Get
            Return ResourceManager.GetString("UD_Capt_MainMenuName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_MakeSameSizeBoth() As String
        Get
            Return ResourceManager.GetString("UD_Capt_MakeSameSizeBoth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_MakeSameSizeHeight() As String
        Get
            Return ResourceManager.GetString("UD_Capt_MakeSameSizeHeight", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_MakeSameSizeSizeToGrid() As String
        Get
            Return ResourceManager.GetString("UD_Capt_MakeSameSizeSizeToGrid", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_MakeSameSizeWidth() As String
        Get
            Return ResourceManager.GetString("UD_Capt_MakeSameSizeWidth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_MdiCascade() As String
        Get
            Return ResourceManager.GetString("UD_Capt_MdiCascade", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_MdiTileHorizontal() As String
        Get
            Return ResourceManager.GetString("UD_Capt_MdiTileHorizontal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_MdiTileVertical() As String
        Get
            Return ResourceManager.GetString("UD_Capt_MdiTileVertical", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_NewReport() As String
        Get
            Return ResourceManager.GetString("UD_Capt_NewReport", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_NewWizardReport() As String
        Get
            Return ResourceManager.GetString("UD_Capt_NewWizardReport", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_OpenFile() As String
        Get
            Return ResourceManager.GetString("UD_Capt_OpenFile", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_OrderBringToFront() As String
        Get
            Return ResourceManager.GetString("UD_Capt_OrderBringToFront", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_OrderSendToBack() As String
        Get
            Return ResourceManager.GetString("UD_Capt_OrderSendToBack", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_Paste() As String
        Get
            Return ResourceManager.GetString("UD_Capt_Paste", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_Redo() As String
        Get
            Return ResourceManager.GetString("UD_Capt_Redo", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_SaveAll() As String
        Get
            Return ResourceManager.GetString("UD_Capt_SaveAll", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_SaveFile() As String
        Get
            Return ResourceManager.GetString("UD_Capt_SaveFile", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_SaveFileAs() As String
        Get
            Return ResourceManager.GetString("UD_Capt_SaveFileAs", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_SelectAll() As String
        Get
            Return ResourceManager.GetString("UD_Capt_SelectAll", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_SpacingDecrease() As String
        Get
            Return ResourceManager.GetString("UD_Capt_SpacingDecrease", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_SpacingIncrease() As String
        Get
            Return ResourceManager.GetString("UD_Capt_SpacingIncrease", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_SpacingMakeEqual() As String
        Get
            Return ResourceManager.GetString("UD_Capt_SpacingMakeEqual", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_SpacingRemove() As String
        Get
            Return ResourceManager.GetString("UD_Capt_SpacingRemove", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_StatusBarName() As String
        Get
            Return ResourceManager.GetString("UD_Capt_StatusBarName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_TabbedInterface() As String
        Get
            Return ResourceManager.GetString("UD_Capt_TabbedInterface", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_ToolbarName() As String
        Get
            Return ResourceManager.GetString("UD_Capt_ToolbarName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_Undo() As String
        Get
            Return ResourceManager.GetString("UD_Capt_Undo", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_Zoom() As String
        Get
            Return ResourceManager.GetString("UD_Capt_Zoom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_ZoomFactor() As String
        Get
            Return ResourceManager.GetString("UD_Capt_ZoomFactor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_ZoomIn() As String
        Get
            Return ResourceManager.GetString("UD_Capt_ZoomIn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_ZoomOut() As String
        Get
            Return ResourceManager.GetString("UD_Capt_ZoomOut", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Capt_ZoomToolbarName() As String
        Get
            Return ResourceManager.GetString("UD_Capt_ZoomToolbarName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_FormCaption() As String
        Get
            Return ResourceManager.GetString("UD_FormCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Group_Align() As String
        Get
            Return ResourceManager.GetString("UD_Group_Align", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Group_CenterInForm() As String
        Get
            Return ResourceManager.GetString("UD_Group_CenterInForm", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Group_DockPanelsList() As String
        Get
            Return ResourceManager.GetString("UD_Group_DockPanelsList", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Group_Edit() As String
        Get
            Return ResourceManager.GetString("UD_Group_Edit", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Group_File() As String
        Get
            Return ResourceManager.GetString("UD_Group_File", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Group_Font() As String
        Get
            Return ResourceManager.GetString("UD_Group_Font", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Group_Format() As String
        Get
            Return ResourceManager.GetString("UD_Group_Format", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Group_HorizontalSpacing() As String
        Get
            Return ResourceManager.GetString("UD_Group_HorizontalSpacing", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Group_Justify() As String
        Get
            Return ResourceManager.GetString("UD_Group_Justify", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Group_MakeSameSize() As String
        Get
            Return ResourceManager.GetString("UD_Group_MakeSameSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Group_Order() As String
        Get
            Return ResourceManager.GetString("UD_Group_Order", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Group_TabButtonsList() As String
        Get
            Return ResourceManager.GetString("UD_Group_TabButtonsList", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Group_ToolbarsList() As String
        Get
            Return ResourceManager.GetString("UD_Group_ToolbarsList", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Group_VerticalSpacing() As String
        Get
            Return ResourceManager.GetString("UD_Group_VerticalSpacing", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Group_View() As String
        Get
            Return ResourceManager.GetString("UD_Group_View", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Group_Window() As String
        Get
            Return ResourceManager.GetString("UD_Group_Window", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Hint_AlignBottoms() As String
        Get
            Return ResourceManager.GetString("UD_Hint_AlignBottoms", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Hint_AlignCenters() As String
        Get
            Return ResourceManager.GetString("UD_Hint_AlignCenters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Hint_AlignLefts() As String
        Get
            Return ResourceManager.GetString("UD_Hint_AlignLefts", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Hint_AlignMiddles() As String
        Get
            Return ResourceManager.GetString("UD_Hint_AlignMiddles", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Hint_AlignRights() As String
        Get
            Return ResourceManager.GetString("UD_Hint_AlignRights", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Hint_AlignToGrid() As String
        Get
            Return ResourceManager.GetString("UD_Hint_AlignToGrid", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Hint_AlignTops() As String
        Get
            Return ResourceManager.GetString("UD_Hint_AlignTops", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Hint_BackGroundColor() As String
        Get
            Return ResourceManager.GetString("UD_Hint_BackGroundColor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Hint_CenterInFormHorizontally() As String
        Get
            Return ResourceManager.GetString("UD_Hint_CenterInFormHorizontally", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Hint_CenterInFormVertically() As String
        Get
            Return ResourceManager.GetString("UD_Hint_CenterInFormVertically", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Hint_Close() As String
        Get
            Return ResourceManager.GetString("UD_Hint_Close", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Hint_Copy() As String
        Get
            Return ResourceManager.GetString("UD_Hint_Copy", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Hint_Cut() As String
        Get
            Return ResourceManager.GetString("UD_Hint_Cut", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Hint_Delete() As String
        Get
            Return ResourceManager.GetString("UD_Hint_Delete", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Hint_Exit() As String
        Get
            Return ResourceManager.GetString("UD_Hint_Exit", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Hint_FontBold() As String
        Get
            Return ResourceManager.GetString("UD_Hint_FontBold", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UD_Hint_FontItalic() As String
        Get
            Return ResourceManager.GetString("UD_Hint_FontItalic", resourceCulture)
        End Get
    End Property
    
End Class
