Option Strict On
Option Explicit On



<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class XtraGrid
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub
    
    '<summary>
    '  Returns the cached ResourceManager instance used by this class.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.XtraGrid", GetType(XtraGrid).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '<summary>
    '  Overrides the current thread's CurrentUICulture property for all
    '  resource lookups using this strongly typed resource class.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property
    
    Public Shared ReadOnly Property CardViewCaptionFormat() As String
        Get
            Return ResourceManager.GetString("CardViewCaptionFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardViewNewCard() As String
        Get
            Return ResourceManager.GetString("CardViewNewCard", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardViewQuickCustomizationButton() As String
        Get
            Return ResourceManager.GetString("CardViewQuickCustomizationButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardViewQuickCustomizationButtonFilter() As String
        Get
            Return ResourceManager.GetString("CardViewQuickCustomizationButtonFilter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CardViewQuickCustomizationButtonSort() As String
        Get
            Return ResourceManager.GetString("CardViewQuickCustomizationButtonSort", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CheckboxSelectorColumnCaption() As String
        Get
            Return ResourceManager.GetString("CheckboxSelectorColumnCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ColumnViewExceptionMessage() As String
        Get
            Return ResourceManager.GetString("ColumnViewExceptionMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomFilterDialog2FieldCheck() As String
        Get
            Return ResourceManager.GetString("CustomFilterDialog2FieldCheck", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomFilterDialogCancelButton() As String
        Get
            Return ResourceManager.GetString("CustomFilterDialogCancelButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomFilterDialogCaption() As String
        Get
            Return ResourceManager.GetString("CustomFilterDialogCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomFilterDialogClearFilter() As String
        Get
            Return ResourceManager.GetString("CustomFilterDialogClearFilter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomFilterDialogEmptyOperator() As String
        Get
            Return ResourceManager.GetString("CustomFilterDialogEmptyOperator", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomFilterDialogEmptyValue() As String
        Get
            Return ResourceManager.GetString("CustomFilterDialogEmptyValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomFilterDialogFormCaption() As String
        Get
            Return ResourceManager.GetString("CustomFilterDialogFormCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomFilterDialogHint() As String
        Get
            Return ResourceManager.GetString("CustomFilterDialogHint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomFilterDialogOkButton() As String
        Get
            Return ResourceManager.GetString("CustomFilterDialogOkButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomFilterDialogRadioAnd() As String
        Get
            Return ResourceManager.GetString("CustomFilterDialogRadioAnd", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomFilterDialogRadioOr() As String
        Get
            Return ResourceManager.GetString("CustomFilterDialogRadioOr", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationBands() As String
        Get
            Return ResourceManager.GetString("CustomizationBands", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationCaption() As String
        Get
            Return ResourceManager.GetString("CustomizationCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationColumns() As String
        Get
            Return ResourceManager.GetString("CustomizationColumns", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationFormBandHint() As String
        Get
            Return ResourceManager.GetString("CustomizationFormBandHint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationFormColumnHint() As String
        Get
            Return ResourceManager.GetString("CustomizationFormColumnHint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditFormCancelButton() As String
        Get
            Return ResourceManager.GetString("EditFormCancelButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditFormCancelMessage() As String
        Get
            Return ResourceManager.GetString("EditFormCancelMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditFormSaveMessage() As String
        Get
            Return ResourceManager.GetString("EditFormSaveMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditFormUpdateButton() As String
        Get
            Return ResourceManager.GetString("EditFormUpdateButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FileIsNotFoundError() As String
        Get
            Return ResourceManager.GetString("FileIsNotFoundError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterBuilderApplyButton() As String
        Get
            Return ResourceManager.GetString("FilterBuilderApplyButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterBuilderCancelButton() As String
        Get
            Return ResourceManager.GetString("FilterBuilderCancelButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterBuilderCaption() As String
        Get
            Return ResourceManager.GetString("FilterBuilderCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterBuilderOkButton() As String
        Get
            Return ResourceManager.GetString("FilterBuilderOkButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterPanelCustomizeButton() As String
        Get
            Return ResourceManager.GetString("FilterPanelCustomizeButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FindControlClearButton() As String
        Get
            Return ResourceManager.GetString("FindControlClearButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FindControlFindButton() As String
        Get
            Return ResourceManager.GetString("FindControlFindButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FindControlNextButton() As String
        Get
            Return ResourceManager.GetString("FindControlNextButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FindControlPrevButton() As String
        Get
            Return ResourceManager.GetString("FindControlPrevButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FindNullPrompt() As String
        Get
            Return ResourceManager.GetString("FindNullPrompt", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GridGroupPanelText() As String
        Get
            Return ResourceManager.GetString("GridGroupPanelText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GridNewRowText() As String
        Get
            Return ResourceManager.GetString("GridNewRowText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GridOutlookIntervals() As String
        Get
            Return ResourceManager.GetString("GridOutlookIntervals", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupSummaryEditorFormCancelButton() As String
        Get
            Return ResourceManager.GetString("GroupSummaryEditorFormCancelButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupSummaryEditorFormCaption() As String
        Get
            Return ResourceManager.GetString("GroupSummaryEditorFormCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupSummaryEditorFormItemsTabCaption() As String
        Get
            Return ResourceManager.GetString("GroupSummaryEditorFormItemsTabCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupSummaryEditorFormOkButton() As String
        Get
            Return ResourceManager.GetString("GroupSummaryEditorFormOkButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupSummaryEditorFormOrderTabCaption() As String
        Get
            Return ResourceManager.GetString("GroupSummaryEditorFormOrderTabCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupSummaryEditorSummaryAverage() As String
        Get
            Return ResourceManager.GetString("GroupSummaryEditorSummaryAverage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupSummaryEditorSummaryCount() As String
        Get
            Return ResourceManager.GetString("GroupSummaryEditorSummaryCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupSummaryEditorSummaryMax() As String
        Get
            Return ResourceManager.GetString("GroupSummaryEditorSummaryMax", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupSummaryEditorSummaryMin() As String
        Get
            Return ResourceManager.GetString("GroupSummaryEditorSummaryMin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupSummaryEditorSummarySum() As String
        Get
            Return ResourceManager.GetString("GroupSummaryEditorSummarySum", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutModifiedWarning() As String
        Get
            Return ResourceManager.GetString("LayoutModifiedWarning", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewButtonApply() As String
        Get
            Return ResourceManager.GetString("LayoutViewButtonApply", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewButtonCancel() As String
        Get
            Return ResourceManager.GetString("LayoutViewButtonCancel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewButtonCustomizeHide() As String
        Get
            Return ResourceManager.GetString("LayoutViewButtonCustomizeHide", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewButtonCustomizeShow() As String
        Get
            Return ResourceManager.GetString("LayoutViewButtonCustomizeShow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewButtonLoadLayout() As String
        Get
            Return ResourceManager.GetString("LayoutViewButtonLoadLayout", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewButtonOk() As String
        Get
            Return ResourceManager.GetString("LayoutViewButtonOk", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewButtonPreview() As String
        Get
            Return ResourceManager.GetString("LayoutViewButtonPreview", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewButtonReset() As String
        Get
            Return ResourceManager.GetString("LayoutViewButtonReset", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewButtonSaveLayout() As String
        Get
            Return ResourceManager.GetString("LayoutViewButtonSaveLayout", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewButtonShrinkToMinimum() As String
        Get
            Return ResourceManager.GetString("LayoutViewButtonShrinkToMinimum", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewCardCaptionFormat() As String
        Get
            Return ResourceManager.GetString("LayoutViewCardCaptionFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewCarouselModeBtnHint() As String
        Get
            Return ResourceManager.GetString("LayoutViewCarouselModeBtnHint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewCloseZoomBtnHintClose() As String
        Get
            Return ResourceManager.GetString("LayoutViewCloseZoomBtnHintClose", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewCloseZoomBtnHintZoom() As String
        Get
            Return ResourceManager.GetString("LayoutViewCloseZoomBtnHintZoom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewColumnModeBtnHint() As String
        Get
            Return ResourceManager.GetString("LayoutViewColumnModeBtnHint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewCustomizationFormCaption() As String
        Get
            Return ResourceManager.GetString("LayoutViewCustomizationFormCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewCustomizationFormDescription() As String
        Get
            Return ResourceManager.GetString("LayoutViewCustomizationFormDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewCustomizeBtnHint() As String
        Get
            Return ResourceManager.GetString("LayoutViewCustomizeBtnHint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewFieldCaptionFormat() As String
        Get
            Return ResourceManager.GetString("LayoutViewFieldCaptionFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewFormLoadLayoutCaption() As String
        Get
            Return ResourceManager.GetString("LayoutViewFormLoadLayoutCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewFormSaveLayoutCaption() As String
        Get
            Return ResourceManager.GetString("LayoutViewFormSaveLayoutCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewGroupCaptions() As String
        Get
            Return ResourceManager.GetString("LayoutViewGroupCaptions", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewGroupCards() As String
        Get
            Return ResourceManager.GetString("LayoutViewGroupCards", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewGroupCustomization() As String
        Get
            Return ResourceManager.GetString("LayoutViewGroupCustomization", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewGroupFields() As String
        Get
            Return ResourceManager.GetString("LayoutViewGroupFields", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewGroupHiddenItems() As String
        Get
            Return ResourceManager.GetString("LayoutViewGroupHiddenItems", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewGroupIndents() As String
        Get
            Return ResourceManager.GetString("LayoutViewGroupIndents", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewGroupIntervals() As String
        Get
            Return ResourceManager.GetString("LayoutViewGroupIntervals", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewGroupLayout() As String
        Get
            Return ResourceManager.GetString("LayoutViewGroupLayout", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewGroupPropertyGrid() As String
        Get
            Return ResourceManager.GetString("LayoutViewGroupPropertyGrid", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewGroupTreeStructure() As String
        Get
            Return ResourceManager.GetString("LayoutViewGroupTreeStructure", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewGroupView() As String
        Get
            Return ResourceManager.GetString("LayoutViewGroupView", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelAllowFieldHotTracking() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelAllowFieldHotTracking", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelCaptionLocation() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelCaptionLocation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelCardArrangeRule() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelCardArrangeRule", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelCardEdgeAlignment() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelCardEdgeAlignment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelGroupCaptionLocation() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelGroupCaptionLocation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelHorizontal() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelHorizontal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelPadding() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelPadding", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelScrollVisibility() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelScrollVisibility", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelShowCardBorder() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelShowCardBorder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelShowCardCaption() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelShowCardCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelShowCardExpandButton() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelShowCardExpandButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelShowFieldBorder() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelShowFieldBorder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelShowFieldHint() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelShowFieldHint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelShowFilterPanel() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelShowFilterPanel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelShowHeaderPanel() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelShowHeaderPanel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelShowLines() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelShowLines", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelSpacing() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelSpacing", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelTextAlignment() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelTextAlignment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelTextIndent() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelTextIndent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelVertical() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelVertical", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewLabelViewMode() As String
        Get
            Return ResourceManager.GetString("LayoutViewLabelViewMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewMultiColumnModeBtnHint() As String
        Get
            Return ResourceManager.GetString("LayoutViewMultiColumnModeBtnHint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewMultiRowModeBtnHint() As String
        Get
            Return ResourceManager.GetString("LayoutViewMultiRowModeBtnHint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewPageTemplateCard() As String
        Get
            Return ResourceManager.GetString("LayoutViewPageTemplateCard", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewPageViewLayout() As String
        Get
            Return ResourceManager.GetString("LayoutViewPageViewLayout", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewPanBtnHint() As String
        Get
            Return ResourceManager.GetString("LayoutViewPanBtnHint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewRowModeBtnHint() As String
        Get
            Return ResourceManager.GetString("LayoutViewRowModeBtnHint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutViewSingleModeBtnHint() As String
        Get
            Return ResourceManager.GetString("LayoutViewSingleModeBtnHint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnAutoFilterRowHide() As String
        Get
            Return ResourceManager.GetString("MenuColumnAutoFilterRowHide", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnAutoFilterRowShow() As String
        Get
            Return ResourceManager.GetString("MenuColumnAutoFilterRowShow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnAverageSummaryTypeDescription() As String
        Get
            Return ResourceManager.GetString("MenuColumnAverageSummaryTypeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnBandCustomization() As String
        Get
            Return ResourceManager.GetString("MenuColumnBandCustomization", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnBestFit() As String
        Get
            Return ResourceManager.GetString("MenuColumnBestFit", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnBestFitAllColumns() As String
        Get
            Return ResourceManager.GetString("MenuColumnBestFitAllColumns", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnClearAllSorting() As String
        Get
            Return ResourceManager.GetString("MenuColumnClearAllSorting", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnClearFilter() As String
        Get
            Return ResourceManager.GetString("MenuColumnClearFilter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnClearSorting() As String
        Get
            Return ResourceManager.GetString("MenuColumnClearSorting", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnColumnCustomization() As String
        Get
            Return ResourceManager.GetString("MenuColumnColumnCustomization", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnConditionalFormatting() As String
        Get
            Return ResourceManager.GetString("MenuColumnConditionalFormatting", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnCountSummaryTypeDescription() As String
        Get
            Return ResourceManager.GetString("MenuColumnCountSummaryTypeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnCustomSummaryTypeDescription() As String
        Get
            Return ResourceManager.GetString("MenuColumnCustomSummaryTypeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnExpressionEditor() As String
        Get
            Return ResourceManager.GetString("MenuColumnExpressionEditor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnFilter() As String
        Get
            Return ResourceManager.GetString("MenuColumnFilter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnFilterEditor() As String
        Get
            Return ResourceManager.GetString("MenuColumnFilterEditor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnFilterMode() As String
        Get
            Return ResourceManager.GetString("MenuColumnFilterMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnFilterModeDisplayText() As String
        Get
            Return ResourceManager.GetString("MenuColumnFilterModeDisplayText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnFilterModeValue() As String
        Get
            Return ResourceManager.GetString("MenuColumnFilterModeValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnFindFilterHide() As String
        Get
            Return ResourceManager.GetString("MenuColumnFindFilterHide", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnFindFilterShow() As String
        Get
            Return ResourceManager.GetString("MenuColumnFindFilterShow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnGroup() As String
        Get
            Return ResourceManager.GetString("MenuColumnGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnGroupBox() As String
        Get
            Return ResourceManager.GetString("MenuColumnGroupBox", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnGroupIntervalDay() As String
        Get
            Return ResourceManager.GetString("MenuColumnGroupIntervalDay", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnGroupIntervalMenu() As String
        Get
            Return ResourceManager.GetString("MenuColumnGroupIntervalMenu", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnGroupIntervalMonth() As String
        Get
            Return ResourceManager.GetString("MenuColumnGroupIntervalMonth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnGroupIntervalNone() As String
        Get
            Return ResourceManager.GetString("MenuColumnGroupIntervalNone", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnGroupIntervalSmart() As String
        Get
            Return ResourceManager.GetString("MenuColumnGroupIntervalSmart", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnGroupIntervalYear() As String
        Get
            Return ResourceManager.GetString("MenuColumnGroupIntervalYear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnGroupSummaryEditor() As String
        Get
            Return ResourceManager.GetString("MenuColumnGroupSummaryEditor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnGroupSummarySortFormat() As String
        Get
            Return ResourceManager.GetString("MenuColumnGroupSummarySortFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnMaxSummaryTypeDescription() As String
        Get
            Return ResourceManager.GetString("MenuColumnMaxSummaryTypeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnMinSummaryTypeDescription() As String
        Get
            Return ResourceManager.GetString("MenuColumnMinSummaryTypeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnRemoveColumn() As String
        Get
            Return ResourceManager.GetString("MenuColumnRemoveColumn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnResetGroupSummarySort() As String
        Get
            Return ResourceManager.GetString("MenuColumnResetGroupSummarySort", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnShowAutoFilter() As String
        Get
            Return ResourceManager.GetString("MenuColumnShowAutoFilter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnShowColumn() As String
        Get
            Return ResourceManager.GetString("MenuColumnShowColumn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnSortAscending() As String
        Get
            Return ResourceManager.GetString("MenuColumnSortAscending", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnSortDescending() As String
        Get
            Return ResourceManager.GetString("MenuColumnSortDescending", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnSortGroupBySummaryMenu() As String
        Get
            Return ResourceManager.GetString("MenuColumnSortGroupBySummaryMenu", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnSumSummaryTypeDescription() As String
        Get
            Return ResourceManager.GetString("MenuColumnSumSummaryTypeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuColumnUnGroup() As String
        Get
            Return ResourceManager.GetString("MenuColumnUnGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterAddSummaryItem() As String
        Get
            Return ResourceManager.GetString("MenuFooterAddSummaryItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterAllRows() As String
        Get
            Return ResourceManager.GetString("MenuFooterAllRows", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterAverage() As String
        Get
            Return ResourceManager.GetString("MenuFooterAverage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterAverageFormat() As String
        Get
            Return ResourceManager.GetString("MenuFooterAverageFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterClearSummaryItems() As String
        Get
            Return ResourceManager.GetString("MenuFooterClearSummaryItems", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterCount() As String
        Get
            Return ResourceManager.GetString("MenuFooterCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterCountFormat() As String
        Get
            Return ResourceManager.GetString("MenuFooterCountFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterCountGroupFormat() As String
        Get
            Return ResourceManager.GetString("MenuFooterCountGroupFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterCustomFormat() As String
        Get
            Return ResourceManager.GetString("MenuFooterCustomFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterHide() As String
        Get
            Return ResourceManager.GetString("MenuFooterHide", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterMax() As String
        Get
            Return ResourceManager.GetString("MenuFooterMax", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterMaxFormat() As String
        Get
            Return ResourceManager.GetString("MenuFooterMaxFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterMin() As String
        Get
            Return ResourceManager.GetString("MenuFooterMin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterMinFormat() As String
        Get
            Return ResourceManager.GetString("MenuFooterMinFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterMixed() As String
        Get
            Return ResourceManager.GetString("MenuFooterMixed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterMode() As String
        Get
            Return ResourceManager.GetString("MenuFooterMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterNone() As String
        Get
            Return ResourceManager.GetString("MenuFooterNone", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterSelection() As String
        Get
            Return ResourceManager.GetString("MenuFooterSelection", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterShow() As String
        Get
            Return ResourceManager.GetString("MenuFooterShow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterSum() As String
        Get
            Return ResourceManager.GetString("MenuFooterSum", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuFooterSumFormat() As String
        Get
            Return ResourceManager.GetString("MenuFooterSumFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuGroupPanelClearGrouping() As String
        Get
            Return ResourceManager.GetString("MenuGroupPanelClearGrouping", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuGroupPanelFullCollapse() As String
        Get
            Return ResourceManager.GetString("MenuGroupPanelFullCollapse", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuGroupPanelFullExpand() As String
        Get
            Return ResourceManager.GetString("MenuGroupPanelFullExpand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuGroupPanelHide() As String
        Get
            Return ResourceManager.GetString("MenuGroupPanelHide", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuGroupPanelShow() As String
        Get
            Return ResourceManager.GetString("MenuGroupPanelShow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuGroupRowCollapse() As String
        Get
            Return ResourceManager.GetString("MenuGroupRowCollapse", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuGroupRowExpand() As String
        Get
            Return ResourceManager.GetString("MenuGroupRowExpand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuHideSplitItem() As String
        Get
            Return ResourceManager.GetString("MenuHideSplitItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuShowSplitItem() As String
        Get
            Return ResourceManager.GetString("MenuShowSplitItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupFilterAll() As String
        Get
            Return ResourceManager.GetString("PopupFilterAll", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupFilterBlanks() As String
        Get
            Return ResourceManager.GetString("PopupFilterBlanks", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupFilterCustom() As String
        Get
            Return ResourceManager.GetString("PopupFilterCustom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupFilterNonBlanks() As String
        Get
            Return ResourceManager.GetString("PopupFilterNonBlanks", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerBandedView() As String
        Get
            Return ResourceManager.GetString("PrintDesignerBandedView", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerBandHeader() As String
        Get
            Return ResourceManager.GetString("PrintDesignerBandHeader", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerCardView() As String
        Get
            Return ResourceManager.GetString("PrintDesignerCardView", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerDescription() As String
        Get
            Return ResourceManager.GetString("PrintDesignerDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerGridView() As String
        Get
            Return ResourceManager.GetString("PrintDesignerGridView", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerLayoutView() As String
        Get
            Return ResourceManager.GetString("PrintDesignerLayoutView", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SearchForBand() As String
        Get
            Return ResourceManager.GetString("SearchForBand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SearchLookUpAddNewButton() As String
        Get
            Return ResourceManager.GetString("SearchLookUpAddNewButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SearchLookUpMissingRows() As String
        Get
            Return ResourceManager.GetString("SearchLookUpMissingRows", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ServerRequestError() As String
        Get
            Return ResourceManager.GetString("ServerRequestError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WindowErrorCaption() As String
        Get
            Return ResourceManager.GetString("WindowErrorCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WindowWarningCaption() As String
        Get
            Return ResourceManager.GetString("WindowWarningCaption", resourceCulture)
        End Get
    End Property
End Class
