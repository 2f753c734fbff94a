
'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Partial Public Class XtraReports
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub
    
    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.XtraReports", GetType(XtraReports).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property
    
    Public Shared ReadOnly Property BandCollectionEditor_Band() As String
        Get
            Return ResourceManager.GetString("BandCollectionEditor_Band", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BandCollectionEditor_SubBand() As String
        Get
            Return ResourceManager.GetString("BandCollectionEditor_SubBand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BandCollectionEditor_UnboundDetailReport() As String
        Get
            Return ResourceManager.GetString("BandCollectionEditor_UnboundDetailReport", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BandCollectionEditor_VerticalBand() As String
        Get
            Return ResourceManager.GetString("BandCollectionEditor_VerticalBand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BandDsg_QuantityPerPage() As String
        Get
            Return ResourceManager.GetString("BandDsg_QuantityPerPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BandDsg_QuantityPerReport() As String
        Get
            Return ResourceManager.GetString("BandDsg_QuantityPerReport", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BCForm_Lbl_Binding() As String
        Get
            Return ResourceManager.GetString("BCForm_Lbl_Binding", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BCForm_Lbl_Property() As String
        Get
            Return ResourceManager.GetString("BCForm_Lbl_Property", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BindingMapperForm_InvalidBindingWarning() As String
        Get
            Return ResourceManager.GetString("BindingMapperForm_InvalidBindingWarning", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BindingMapperForm_ShowOnlyInvalidBindings() As String
        Get
            Return ResourceManager.GetString("BindingMapperForm_ShowOnlyInvalidBindings", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BindingsConverter_ComponentHasWrongDataMemberFormat() As String
        Get
            Return ResourceManager.GetString("BindingsConverter_ComponentHasWrongDataMemberFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BindingsConverter_CustomSummaryNotSupportedFormat() As String
        Get
            Return ResourceManager.GetString("BindingsConverter_CustomSummaryNotSupportedFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BindingsConverter_FormattingRuleHasWrongDataSourceFormat() As String
        Get
            Return ResourceManager.GetString("BindingsConverter_FormattingRuleHasWrongDataSourceFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BindingsConverter_FormattingRuleHasWrongValueFormat() As String
        Get
            Return ResourceManager.GetString("BindingsConverter_FormattingRuleHasWrongValueFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CatAppearance() As String
        Get
            Return ResourceManager.GetString("CatAppearance", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CatBehavior() As String
        Get
            Return ResourceManager.GetString("CatBehavior", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CatData() As String
        Get
            Return ResourceManager.GetString("CatData", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CatDesign() As String
        Get
            Return ResourceManager.GetString("CatDesign", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CatElements() As String
        Get
            Return ResourceManager.GetString("CatElements", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CatLayout() As String
        Get
            Return ResourceManager.GetString("CatLayout", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CatNavigation() As String
        Get
            Return ResourceManager.GetString("CatNavigation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CatOptions() As String
        Get
            Return ResourceManager.GetString("CatOptions", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CatPageSettings() As String
        Get
            Return ResourceManager.GetString("CatPageSettings", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CatParameters() As String
        Get
            Return ResourceManager.GetString("CatParameters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CatPrinting() As String
        Get
            Return ResourceManager.GetString("CatPrinting", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CatReportData() As String
        Get
            Return ResourceManager.GetString("CatReportData", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CatStructure() As String
        Get
            Return ResourceManager.GetString("CatStructure", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CatUserDesigner() As String
        Get
            Return ResourceManager.GetString("CatUserDesigner", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_AddDataSource() As String
        Get
            Return ResourceManager.GetString("Cmd_AddDataSource", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_AddFormattingRule() As String
        Get
            Return ResourceManager.GetString("Cmd_AddFormattingRule", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_AddGalleryFolder() As String
        Get
            Return ResourceManager.GetString("Cmd_AddGalleryFolder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_AddStyle() As String
        Get
            Return ResourceManager.GetString("Cmd_AddStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_AddSubBand() As String
        Get
            Return ResourceManager.GetString("Cmd_AddSubBand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_AddToGallery() As String
        Get
            Return ResourceManager.GetString("Cmd_AddToGallery", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_AddToReportComponents() As String
        Get
            Return ResourceManager.GetString("Cmd_AddToReportComponents", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_AddToReportStyleSheet() As String
        Get
            Return ResourceManager.GetString("Cmd_AddToReportStyleSheet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_AlignToGrid() As String
        Get
            Return ResourceManager.GetString("Cmd_AlignToGrid", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_ApplyLayoutToBand() As String
        Get
            Return ResourceManager.GetString("Cmd_ApplyLayoutToBand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_ApplyLayoutToReport() As String
        Get
            Return ResourceManager.GetString("Cmd_ApplyLayoutToReport", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_AssignEvenStyleToXRControl() As String
        Get
            Return ResourceManager.GetString("Cmd_AssignEvenStyleToXRControl", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_AssignOddStyleToXRControl() As String
        Get
            Return ResourceManager.GetString("Cmd_AssignOddStyleToXRControl", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_AssignStyleToXRControl() As String
        Get
            Return ResourceManager.GetString("Cmd_AssignStyleToXRControl", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_BandCollapseAll() As String
        Get
            Return ResourceManager.GetString("Cmd_BandCollapseAll", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_BandCollapseAllButSelected() As String
        Get
            Return ResourceManager.GetString("Cmd_BandCollapseAllButSelected", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_BandExpandAll() As String
        Get
            Return ResourceManager.GetString("Cmd_BandExpandAll", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_BandMoveDown() As String
        Get
            Return ResourceManager.GetString("Cmd_BandMoveDown", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_BandMoveUp() As String
        Get
            Return ResourceManager.GetString("Cmd_BandMoveUp", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_BottomMargin() As String
        Get
            Return ResourceManager.GetString("Cmd_BottomMargin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_BringToFront() As String
        Get
            Return ResourceManager.GetString("Cmd_BringToFront", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_ClearFormattingRules() As String
        Get
            Return ResourceManager.GetString("Cmd_ClearFormattingRules", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_ClearStyles() As String
        Get
            Return ResourceManager.GetString("Cmd_ClearStyles", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_CloneFormattingRule() As String
        Get
            Return ResourceManager.GetString("Cmd_CloneFormattingRule", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_CloneStyle() As String
        Get
            Return ResourceManager.GetString("Cmd_CloneStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_Commands() As String
        Get
            Return ResourceManager.GetString("Cmd_Commands", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_Copy() As String
        Get
            Return ResourceManager.GetString("Cmd_Copy", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_CopyGalleryItem() As String
        Get
            Return ResourceManager.GetString("Cmd_CopyGalleryItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_Cut() As String
        Get
            Return ResourceManager.GetString("Cmd_Cut", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_CutGalleryItem() As String
        Get
            Return ResourceManager.GetString("Cmd_CutGalleryItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_DataSetConvertToSqlDataSource() As String
        Get
            Return ResourceManager.GetString("Cmd_DataSetConvertToSqlDataSource", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_Delete() As String
        Get
            Return ResourceManager.GetString("Cmd_Delete", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_DeleteFormattingRule() As String
        Get
            Return ResourceManager.GetString("Cmd_DeleteFormattingRule", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_DeleteGalleryItem() As String
        Get
            Return ResourceManager.GetString("Cmd_DeleteGalleryItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_DeleteStyle() As String
        Get
            Return ResourceManager.GetString("Cmd_DeleteStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_Detail() As String
        Get
            Return ResourceManager.GetString("Cmd_Detail", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_DetailReport() As String
        Get
            Return ResourceManager.GetString("Cmd_DetailReport", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_EditFormattingRules() As String
        Get
            Return ResourceManager.GetString("Cmd_EditFormattingRules", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_EditStyles() As String
        Get
            Return ResourceManager.GetString("Cmd_EditStyles", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_ExportGallery() As String
        Get
            Return ResourceManager.GetString("Cmd_ExportGallery", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_FitBoundsToContainer() As String
        Get
            Return ResourceManager.GetString("Cmd_FitBoundsToContainer", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_FitBoundsToText() As String
        Get
            Return ResourceManager.GetString("Cmd_FitBoundsToText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_FitTextToBounds() As String
        Get
            Return ResourceManager.GetString("Cmd_FitTextToBounds", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_GroupFooter() As String
        Get
            Return ResourceManager.GetString("Cmd_GroupFooter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_GroupHeader() As String
        Get
            Return ResourceManager.GetString("Cmd_GroupHeader", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_ImportGallery() As String
        Get
            Return ResourceManager.GetString("Cmd_ImportGallery", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_InsertBand() As String
        Get
            Return ResourceManager.GetString("Cmd_InsertBand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_InsertDetailReport() As String
        Get
            Return ResourceManager.GetString("Cmd_InsertDetailReport", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_InsertUnboundDetailReport() As String
        Get
            Return ResourceManager.GetString("Cmd_InsertUnboundDetailReport", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_InsertVerticalBand() As String
        Get
            Return ResourceManager.GetString("Cmd_InsertVerticalBand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_LabelsConvertToTable() As String
        Get
            Return ResourceManager.GetString("Cmd_LabelsConvertToTable", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_NavigateToControl() As String
        Get
            Return ResourceManager.GetString("Cmd_NavigateToControl", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_PageFooter() As String
        Get
            Return ResourceManager.GetString("Cmd_PageFooter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_PageHeader() As String
        Get
            Return ResourceManager.GetString("Cmd_PageHeader", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_Paste() As String
        Get
            Return ResourceManager.GetString("Cmd_Paste", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_PasteGalleryItem() As String
        Get
            Return ResourceManager.GetString("Cmd_PasteGalleryItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_Properties() As String
        Get
            Return ResourceManager.GetString("Cmd_Properties", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_PurgeFormattingRules() As String
        Get
            Return ResourceManager.GetString("Cmd_PurgeFormattingRules", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_PurgeStyles() As String
        Get
            Return ResourceManager.GetString("Cmd_PurgeStyles", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_RefreshGallery() As String
        Get
            Return ResourceManager.GetString("Cmd_RefreshGallery", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_RenameGalleryItem() As String
        Get
            Return ResourceManager.GetString("Cmd_RenameGalleryItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_ReportFooter() As String
        Get
            Return ResourceManager.GetString("Cmd_ReportFooter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_ReportHeader() As String
        Get
            Return ResourceManager.GetString("Cmd_ReportHeader", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_RtfClear() As String
        Get
            Return ResourceManager.GetString("Cmd_RtfClear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_RtfLoad() As String
        Get
            Return ResourceManager.GetString("Cmd_RtfLoad", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_SelectControlsWithFormattingRule() As String
        Get
            Return ResourceManager.GetString("Cmd_SelectControlsWithFormattingRule", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_SelectControlsWithStyle() As String
        Get
            Return ResourceManager.GetString("Cmd_SelectControlsWithStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_SendToBack() As String
        Get
            Return ResourceManager.GetString("Cmd_SendToBack", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_TableConvertToLabels() As String
        Get
            Return ResourceManager.GetString("Cmd_TableConvertToLabels", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_TableDelete() As String
        Get
            Return ResourceManager.GetString("Cmd_TableDelete", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_TableDeleteCell() As String
        Get
            Return ResourceManager.GetString("Cmd_TableDeleteCell", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_TableDeleteColumn() As String
        Get
            Return ResourceManager.GetString("Cmd_TableDeleteColumn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_TableDeleteRow() As String
        Get
            Return ResourceManager.GetString("Cmd_TableDeleteRow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_TableDistributeColumnsEvenly() As String
        Get
            Return ResourceManager.GetString("Cmd_TableDistributeColumnsEvenly", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_TableDistributeRowsEvenly() As String
        Get
            Return ResourceManager.GetString("Cmd_TableDistributeRowsEvenly", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_TableInsert() As String
        Get
            Return ResourceManager.GetString("Cmd_TableInsert", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_TableInsertCell() As String
        Get
            Return ResourceManager.GetString("Cmd_TableInsertCell", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_TableInsertColumnToLeft() As String
        Get
            Return ResourceManager.GetString("Cmd_TableInsertColumnToLeft", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_TableInsertColumnToRight() As String
        Get
            Return ResourceManager.GetString("Cmd_TableInsertColumnToRight", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_TableInsertRowAbove() As String
        Get
            Return ResourceManager.GetString("Cmd_TableInsertRowAbove", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_TableInsertRowBelow() As String
        Get
            Return ResourceManager.GetString("Cmd_TableInsertRowBelow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_TopMargin() As String
        Get
            Return ResourceManager.GetString("Cmd_TopMargin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_VerticalDetail() As String
        Get
            Return ResourceManager.GetString("Cmd_VerticalDetail", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_VerticalHeader() As String
        Get
            Return ResourceManager.GetString("Cmd_VerticalHeader", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_VerticalTotal() As String
        Get
            Return ResourceManager.GetString("Cmd_VerticalTotal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cmd_ViewCode() As String
        Get
            Return ResourceManager.GetString("Cmd_ViewCode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CrossTab_ColumnAreaName() As String
        Get
            Return ResourceManager.GetString("CrossTab_ColumnAreaName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CrossTab_DataAreaName() As String
        Get
            Return ResourceManager.GetString("CrossTab_DataAreaName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CrossTab_DropFieldFromAnotherDataMember_ToolTip() As String
        Get
            Return ResourceManager.GetString("CrossTab_DropFieldFromAnotherDataMember_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CrossTab_DropFieldFromAnotherDataSource_ToolTip() As String
        Get
            Return ResourceManager.GetString("CrossTab_DropFieldFromAnotherDataSource_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CrossTab_DropOntoReservedCell_ToolTip() As String
        Get
            Return ResourceManager.GetString("CrossTab_DropOntoReservedCell_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CrossTab_DropReportParameter_ToolTip() As String
        Get
            Return ResourceManager.GetString("CrossTab_DropReportParameter_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CrossTab_GrandTotalHeader_DefaultText() As String
        Get
            Return ResourceManager.GetString("CrossTab_GrandTotalHeader_DefaultText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CrossTab_RowAreaName() As String
        Get
            Return ResourceManager.GetString("CrossTab_RowAreaName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CrossTab_TotalHeader_DefaultFormatString() As String
        Get
            Return ResourceManager.GetString("CrossTab_TotalHeader_DefaultFormatString", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DesignerStatus_Height() As String
        Get
            Return ResourceManager.GetString("DesignerStatus_Height", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DesignerStatus_Location() As String
        Get
            Return ResourceManager.GetString("DesignerStatus_Location", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DesignerStatus_Size() As String
        Get
            Return ResourceManager.GetString("DesignerStatus_Size", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DesignerStatus_Width() As String
        Get
            Return ResourceManager.GetString("DesignerStatus_Width", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Dlg_SaveFile_Title() As String
        Get
            Return ResourceManager.GetString("Dlg_SaveFile_Title", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_ConditionCaption() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_ConditionCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Arguments_PageCount() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Arguments_PageCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Arguments_PageIndex() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Arguments_PageIndex", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_FieldsPrefix() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_FieldsPrefix", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_Argb() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_Argb", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_Avg() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_Avg", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_Count() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_Count", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_Exists() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_Exists", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_Max() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_Max", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_Min() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_Min", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_Rgb() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_Rgb", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_Single() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_Single", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_Sum() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_Sum", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummaryAvg() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummaryAvg", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummaryCount() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummaryCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummaryDAvg() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummaryDAvg", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummaryDCount() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummaryDCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummaryDStdDev() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummaryDStdDev", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummaryDStdDevP() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummaryDStdDevP", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummaryDSum() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummaryDSum", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummaryDVar() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummaryDVar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummaryDVarP() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummaryDVarP", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummaryMax() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummaryMax", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummaryMedian() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummaryMedian", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummaryMin() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummaryMin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummaryPercentage() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummaryPercentage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummaryRecordNumber() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummaryRecordNumber", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummaryRunningSum() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummaryRunningSum", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummaryStdDev() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummaryStdDev", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummaryStdDevP() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummaryStdDevP", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummarySum() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummarySum", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummaryVar() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummaryVar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummaryVarP() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummaryVarP", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Description_Function_SummaryWAvg() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Description_Function_SummaryWAvg", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_ExpressionCaption() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_ExpressionCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_ExpressionSummaryCaption() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_ExpressionSummaryCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_FieldDescription() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_FieldDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_ItemInfo_Fields() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_ItemInfo_Fields", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_ItemInfo_FunctionSummary() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_ItemInfo_FunctionSummary", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_ItemInfo_Images() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_ItemInfo_Images", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_ItemInfo_ReportItems() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_ItemInfo_ReportItems", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_ItemInfo_Values() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_ItemInfo_Values", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_ItemInfo_Variables() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_ItemInfo_Variables", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_ItemInfo_Variables_CurrentRowHierarchyLevel_Description() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_ItemInfo_Variables_CurrentRowHierarchyLevel_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_ItemInfo_Variables_CurrentRowIndex_Description() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_ItemInfo_Variables_CurrentRowIndex_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_ItemInfo_Variables_RowCount_Description() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_ItemInfo_Variables_RowCount_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterEditor_EnterExpression_TextStyle() As String
        Get
            Return ResourceManager.GetString("FilterEditor_EnterExpression_TextStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterEditor_EnterExpression_VisualStyle() As String
        Get
            Return ResourceManager.GetString("FilterEditor_EnterExpression_VisualStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterEditor_EnterValue_TextStyle() As String
        Get
            Return ResourceManager.GetString("FilterEditor_EnterValue_TextStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterEditor_EnterValue_VisualStyle() As String
        Get
            Return ResourceManager.GetString("FilterEditor_EnterValue_VisualStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterEditor_SelectParameter_TextStyle() As String
        Get
            Return ResourceManager.GetString("FilterEditor_SelectParameter_TextStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterEditor_SelectParameter_VisualStyle() As String
        Get
            Return ResourceManager.GetString("FilterEditor_SelectParameter_VisualStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FindForm_Msg_FinishedSearching() As String
        Get
            Return ResourceManager.GetString("FindForm_Msg_FinishedSearching", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FindForm_Msg_TotalFound() As String
        Get
            Return ResourceManager.GetString("FindForm_Msg_TotalFound", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FRSForm_Caption() As String
        Get
            Return ResourceManager.GetString("FRSForm_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FRSForm_Msg_MoreThanOneRule() As String
        Get
            Return ResourceManager.GetString("FRSForm_Msg_MoreThanOneRule", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FRSForm_Msg_NoRuleSelected() As String
        Get
            Return ResourceManager.GetString("FRSForm_Msg_NoRuleSelected", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FRSForm_TTip_AddRule() As String
        Get
            Return ResourceManager.GetString("FRSForm_TTip_AddRule", resourceCulture)
        End Get
    End Property
End Class
