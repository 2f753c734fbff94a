Option Strict On
Option Explicit On


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class XtraVerticalGrid
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub
    
    '''<summary>
    '''  返回这个类使用的缓存的 ResourceManager 实例。
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.XtraVerticalGrid", GetType(XtraVerticalGrid).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '''<summary>
    '''  使用这个强类型资源类，为所有资源查找
    '''  重写当前线程的 CurrentUICulture 属性。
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
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property ExpressionEditorFieldsName() As String
        Get
            Return ResourceManager.GetString("ExpressionEditorFieldsName", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property FilterEditorApplyButton() As String
        Get
            Return ResourceManager.GetString("FilterEditorApplyButton", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property FilterEditorCancelButton() As String
        Get
            Return ResourceManager.GetString("FilterEditorCancelButton", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property FilterEditorCaption() As String
        Get
            Return ResourceManager.GetString("FilterEditorCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property FilterEditorOkButton() As String
        Get
            Return ResourceManager.GetString("FilterEditorOkButton", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property FilterPanelCustomizeButton() As String
        Get
            Return ResourceManager.GetString("FilterPanelCustomizeButton", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property FindControlClearButton() As String
        Get
            Return ResourceManager.GetString("FindControlClearButton", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property FindControlFindButton() As String
        Get
            Return ResourceManager.GetString("FindControlFindButton", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property FindNullPrompt() As String
        Get
            Return ResourceManager.GetString("FindNullPrompt", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property FormatRuleMenuItemClearAllRules() As String
        Get
            Return ResourceManager.GetString("FormatRuleMenuItemClearAllRules", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property FormatRuleMenuItemClearRowRules() As String
        Get
            Return ResourceManager.GetString("FormatRuleMenuItemClearRowRules", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property InvalidRecordExceptionText() As String
        Get
            Return ResourceManager.GetString("InvalidRecordExceptionText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property MenuPropertyClearSorting() As String
        Get
            Return ResourceManager.GetString("MenuPropertyClearSorting", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property MenuPropertyClearSortingAllProperties() As String
        Get
            Return ResourceManager.GetString("MenuPropertyClearSortingAllProperties", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property MenuPropertySortAscending() As String
        Get
            Return ResourceManager.GetString("MenuPropertySortAscending", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property MenuPropertySortDescending() As String
        Get
            Return ResourceManager.GetString("MenuPropertySortDescending", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property MenuReset() As String
        Get
            Return ResourceManager.GetString("MenuReset", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property MenuRowBestFit() As String
        Get
            Return ResourceManager.GetString("MenuRowBestFit", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property MenuRowClearFilter() As String
        Get
            Return ResourceManager.GetString("MenuRowClearFilter", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property MenuRowCollapse() As String
        Get
            Return ResourceManager.GetString("MenuRowCollapse", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property MenuRowCollapseAll() As String
        Get
            Return ResourceManager.GetString("MenuRowCollapseAll", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property MenuRowConditionalFormatting() As String
        Get
            Return ResourceManager.GetString("MenuRowConditionalFormatting", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property MenuRowCustomization() As String
        Get
            Return ResourceManager.GetString("MenuRowCustomization", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property MenuRowExpand() As String
        Get
            Return ResourceManager.GetString("MenuRowExpand", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property MenuRowExpandAll() As String
        Get
            Return ResourceManager.GetString("MenuRowExpandAll", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property MenuRowFilterEditor() As String
        Get
            Return ResourceManager.GetString("MenuRowFilterEditor", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property MenuRowFindFilterHide() As String
        Get
            Return ResourceManager.GetString("MenuRowFindFilterHide", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property MenuRowFindFilterShow() As String
        Get
            Return ResourceManager.GetString("MenuRowFindFilterShow", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property MenuRowPropertiesExpressionEditor() As String
        Get
            Return ResourceManager.GetString("MenuRowPropertiesExpressionEditor", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property PopupFilterAll() As String
        Get
            Return ResourceManager.GetString("PopupFilterAll", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property PopupFilterBlanks() As String
        Get
            Return ResourceManager.GetString("PopupFilterBlanks", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property PopupFilterNonBlanks() As String
        Get
            Return ResourceManager.GetString("PopupFilterNonBlanks", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property RowCustomizationDeleteCategoryText() As String
        Get
            Return ResourceManager.GetString("RowCustomizationDeleteCategoryText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property RowCustomizationNewCategoryFormLabelText() As String
        Get
            Return ResourceManager.GetString("RowCustomizationNewCategoryFormLabelText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property RowCustomizationNewCategoryFormText() As String
        Get
            Return ResourceManager.GetString("RowCustomizationNewCategoryFormText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property RowCustomizationNewCategoryText() As String
        Get
            Return ResourceManager.GetString("RowCustomizationNewCategoryText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property RowCustomizationTabPageCategoriesText() As String
        Get
            Return ResourceManager.GetString("RowCustomizationTabPageCategoriesText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property RowCustomizationTabPageRowsText() As String
        Get
            Return ResourceManager.GetString("RowCustomizationTabPageRowsText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property RowCustomizationText() As String
        Get
            Return ResourceManager.GetString("RowCustomizationText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property StyleCreatorName() As String
        Get
            Return ResourceManager.GetString("StyleCreatorName", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property WindowErrorCaption() As String
        Get
            Return ResourceManager.GetString("WindowErrorCaption", resourceCulture)
        End Get
    End Property
End Class
