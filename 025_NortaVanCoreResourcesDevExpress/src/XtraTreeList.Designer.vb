Option Strict Off
Option Explicit On

'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class XtraTreeList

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
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.XtraTreeList", GetType(XtraTreeList).Assembly)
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

    Public Shared ReadOnly Property ColumnCustomizationText() As String
        Get
            Return ResourceManager.GetString("ColumnCustomizationText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CustomizationBands() As String
        Get
            Return ResourceManager.GetString("CustomizationBands", resourceCulture)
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

    Public Shared ReadOnly Property EditFormUpdateButton() As String
        Get
            Return ResourceManager.GetString("EditFormUpdateButton", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FilterEditorApplyButton() As String
        Get
            Return ResourceManager.GetString("FilterEditorApplyButton", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FilterEditorCancelButton() As String
        Get
            Return ResourceManager.GetString("FilterEditorCancelButton", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FilterEditorCaption() As String
        Get
            Return ResourceManager.GetString("FilterEditorCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FilterEditorOkButton() As String
        Get
            Return ResourceManager.GetString("FilterEditorOkButton", resourceCulture)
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

    Public Shared ReadOnly Property InvalidNodeExceptionText() As String
        Get
            Return ResourceManager.GetString("InvalidNodeExceptionText", resourceCulture)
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

    Public Shared ReadOnly Property MenuColumnClearSortingAllColumns() As String
        Get
            Return ResourceManager.GetString("MenuColumnClearSortingAllColumns", resourceCulture)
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

    Public Shared ReadOnly Property MenuColumnExpressionEditor() As String
        Get
            Return ResourceManager.GetString("MenuColumnExpressionEditor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuColumnFilterEditor() As String
        Get
            Return ResourceManager.GetString("MenuColumnFilterEditor", resourceCulture)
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

    Public Shared ReadOnly Property MenuColumnFooterHide() As String
        Get
            Return ResourceManager.GetString("MenuColumnFooterHide", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuColumnFooterShow() As String
        Get
            Return ResourceManager.GetString("MenuColumnFooterShow", resourceCulture)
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

    Public Shared ReadOnly Property MenuFooterAllNodes() As String
        Get
            Return ResourceManager.GetString("MenuFooterAllNodes", resourceCulture)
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

    Public Shared ReadOnly Property MenuFooterNone() As String
        Get
            Return ResourceManager.GetString("MenuFooterNone", resourceCulture)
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

    Public Shared ReadOnly Property MenuNodeAddChildNode() As String
        Get
            Return ResourceManager.GetString("MenuNodeAddChildNode", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuNodeAddNode() As String
        Get
            Return ResourceManager.GetString("MenuNodeAddNode", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuNodeCollapse() As String
        Get
            Return ResourceManager.GetString("MenuNodeCollapse", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuNodeCollapseAll() As String
        Get
            Return ResourceManager.GetString("MenuNodeCollapseAll", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuNodeExpand() As String
        Get
            Return ResourceManager.GetString("MenuNodeExpand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuNodeExpandAll() As String
        Get
            Return ResourceManager.GetString("MenuNodeExpandAll", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MultiSelectMethodNotSupported() As String
        Get
            Return ResourceManager.GetString("MultiSelectMethodNotSupported", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewItemRowText() As String
        Get
            Return ResourceManager.GetString("NewItemRowText", resourceCulture)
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

    Public Shared ReadOnly Property PopupFilterNonBlanks() As String
        Get
            Return ResourceManager.GetString("PopupFilterNonBlanks", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PreviewColumnBudgetName() As String
        Get
            Return ResourceManager.GetString("PreviewColumnBudgetName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PreviewColumnDepartmentName() As String
        Get
            Return ResourceManager.GetString("PreviewColumnDepartmentName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PreviewColumnLocationName() As String
        Get
            Return ResourceManager.GetString("PreviewColumnLocationName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PrintDesignerDescription() As String
        Get
            Return ResourceManager.GetString("PrintDesignerDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PrintDesignerHeader() As String
        Get
            Return ResourceManager.GetString("PrintDesignerHeader", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SearchForBand() As String
        Get
            Return ResourceManager.GetString("SearchForBand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WindowErrorCaption() As String
        Get
            Return ResourceManager.GetString("WindowErrorCaption", resourceCulture)
        End Get
    End Property
End Class
