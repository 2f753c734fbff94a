Option Strict On
Option Explicit On

Imports System


'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class XtraLayout
    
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
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.XtraLayout", GetType(XtraLayout).Assembly)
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
    
    Public Shared ReadOnly Property AddItem() As String
        Get
            Return ResourceManager.GetString("AddItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AddTabMenuText() As String
        Get
            Return ResourceManager.GetString("AddTabMenuText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BestFitMenuText() As String
        Get
            Return ResourceManager.GetString("BestFitMenuText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ControlGroupDefaultText() As String
        Get
            Return ResourceManager.GetString("ControlGroupDefaultText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ConvertToRegularLayoutText() As String
        Get
            Return ResourceManager.GetString("ConvertToRegularLayoutText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ConvertToTableLayoutText() As String
        Get
            Return ResourceManager.GetString("ConvertToTableLayoutText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ConvertToText() As String
        Get
            Return ResourceManager.GetString("ConvertToText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CreateEmptySpaceItem() As String
        Get
            Return ResourceManager.GetString("CreateEmptySpaceItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CreateTabbedGroupMenuText() As String
        Get
            Return ResourceManager.GetString("CreateTabbedGroupMenuText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CreateTemplate() As String
        Get
            Return ResourceManager.GetString("CreateTemplate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationFormTitle() As String
        Get
            Return ResourceManager.GetString("CustomizationFormTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationParentName() As String
        Get
            Return ResourceManager.GetString("CustomizationParentName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DefaultActionText() As String
        Get
            Return ResourceManager.GetString("DefaultActionText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DefaultEmptyText() As String
        Get
            Return ResourceManager.GetString("DefaultEmptyText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DefaultItemText() As String
        Get
            Return ResourceManager.GetString("DefaultItemText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DeleteTemplateText() As String
        Get
            Return ResourceManager.GetString("DeleteTemplateText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditColumns() As String
        Get
            Return ResourceManager.GetString("EditColumns", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditRows() As String
        Get
            Return ResourceManager.GetString("EditRows", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EmptyRootGroupText() As String
        Get
            Return ResourceManager.GetString("EmptyRootGroupText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EmptySpaceItemDefaultText() As String
        Get
            Return ResourceManager.GetString("EmptySpaceItemDefaultText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EmptyTabbedGroupText() As String
        Get
            Return ResourceManager.GetString("EmptyTabbedGroupText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FlowLayoutText() As String
        Get
            Return ResourceManager.GetString("FlowLayoutText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FreeSizingMenuItem() As String
        Get
            Return ResourceManager.GetString("FreeSizingMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupItemsMenuText() As String
        Get
            Return ResourceManager.GetString("GroupItemsMenuText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupStyleCard() As String
        Get
            Return ResourceManager.GetString("GroupStyleCard", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupStyleInherited() As String
        Get
            Return ResourceManager.GetString("GroupStyleInherited", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupStyleLight() As String
        Get
            Return ResourceManager.GetString("GroupStyleLight", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupStyleMenuText() As String
        Get
            Return ResourceManager.GetString("GroupStyleMenuText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupStyleTitle() As String
        Get
            Return ResourceManager.GetString("GroupStyleTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HiddenItemsNodeText() As String
        Get
            Return ResourceManager.GetString("HiddenItemsNodeText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HiddenItemsPageTitle() As String
        Get
            Return ResourceManager.GetString("HiddenItemsPageTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HideCustomizationFormMenuText() As String
        Get
            Return ResourceManager.GetString("HideCustomizationFormMenuText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HideItemMenutext() As String
        Get
            Return ResourceManager.GetString("HideItemMenutext", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HideSpaceMenuItem() As String
        Get
            Return ResourceManager.GetString("HideSpaceMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HideTextMenuItem() As String
        Get
            Return ResourceManager.GetString("HideTextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutControlDescription() As String
        Get
            Return ResourceManager.GetString("LayoutControlDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutGroupDescription() As String
        Get
            Return ResourceManager.GetString("LayoutGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutItemDescription() As String
        Get
            Return ResourceManager.GetString("LayoutItemDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutResetConfirmationDialogCaption() As String
        Get
            Return ResourceManager.GetString("LayoutResetConfirmationDialogCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LayoutResetConfirmationText() As String
        Get
            Return ResourceManager.GetString("LayoutResetConfirmationText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LoadButtonHintText() As String
        Get
            Return ResourceManager.GetString("LoadButtonHintText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LoadHintCaption() As String
        Get
            Return ResourceManager.GetString("LoadHintCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LockHeightMenuItem() As String
        Get
            Return ResourceManager.GetString("LockHeightMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LockItemSizeMenuText() As String
        Get
            Return ResourceManager.GetString("LockItemSizeMenuText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LockMenuGroup() As String
        Get
            Return ResourceManager.GetString("LockMenuGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LockSizeMenuItem() As String
        Get
            Return ResourceManager.GetString("LockSizeMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LockWidthMenuItem() As String
        Get
            Return ResourceManager.GetString("LockWidthMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RedoButtonHintText() As String
        Get
            Return ResourceManager.GetString("RedoButtonHintText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RedoHintCaption() As String
        Get
            Return ResourceManager.GetString("RedoHintCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RegularLayoutText() As String
        Get
            Return ResourceManager.GetString("RegularLayoutText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RenameMenuText() As String
        Get
            Return ResourceManager.GetString("RenameMenuText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RenameSelected() As String
        Get
            Return ResourceManager.GetString("RenameSelected", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ResetConstraintsToDefaultsMenuItem() As String
        Get
            Return ResourceManager.GetString("ResetConstraintsToDefaultsMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ResetLayoutMenuText() As String
        Get
            Return ResourceManager.GetString("ResetLayoutMenuText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveButtonHintText() As String
        Get
            Return ResourceManager.GetString("SaveButtonHintText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveHintCaption() As String
        Get
            Return ResourceManager.GetString("SaveHintCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ShowCustomizationFormMenuText() As String
        Get
            Return ResourceManager.GetString("ShowCustomizationFormMenuText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ShowSpaceMenuItem() As String
        Get
            Return ResourceManager.GetString("ShowSpaceMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ShowTextMenuItem() As String
        Get
            Return ResourceManager.GetString("ShowTextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SimpleLabelItemDefaultText() As String
        Get
            Return ResourceManager.GetString("SimpleLabelItemDefaultText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SimpleSeparatorItemDefaultText() As String
        Get
            Return ResourceManager.GetString("SimpleSeparatorItemDefaultText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SplitterItemDefaultText() As String
        Get
            Return ResourceManager.GetString("SplitterItemDefaultText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TabbedGroupDescription() As String
        Get
            Return ResourceManager.GetString("TabbedGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TableLayoutText() As String
        Get
            Return ResourceManager.GetString("TableLayoutText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextPositionBottomMenuText() As String
        Get
            Return ResourceManager.GetString("TextPositionBottomMenuText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextPositionLeftMenuText() As String
        Get
            Return ResourceManager.GetString("TextPositionLeftMenuText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextPositionMenuText() As String
        Get
            Return ResourceManager.GetString("TextPositionMenuText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextPositionRightMenuText() As String
        Get
            Return ResourceManager.GetString("TextPositionRightMenuText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextPositionTopMenuText() As String
        Get
            Return ResourceManager.GetString("TextPositionTopMenuText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TreeViewPageTitle() As String
        Get
            Return ResourceManager.GetString("TreeViewPageTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TreeViewRootNodeName() As String
        Get
            Return ResourceManager.GetString("TreeViewRootNodeName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UndoButtonHintText() As String
        Get
            Return ResourceManager.GetString("UndoButtonHintText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UndoHintCaption() As String
        Get
            Return ResourceManager.GetString("UndoHintCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UnGroupItemsMenuText() As String
        Get
            Return ResourceManager.GetString("UnGroupItemsMenuText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UnGroupTabbedGroupMenuText() As String
        Get
            Return ResourceManager.GetString("UnGroupTabbedGroupMenuText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UnLockItemSizeMenuText() As String
        Get
            Return ResourceManager.GetString("UnLockItemSizeMenuText", resourceCulture)
        End Get
    End Property
End Class
