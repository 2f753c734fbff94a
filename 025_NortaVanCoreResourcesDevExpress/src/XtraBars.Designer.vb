'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class XtraBars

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
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.XtraBars", GetType(XtraBars).Assembly)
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

    Public Shared ReadOnly Property AccordionControlSearchBoxPromptText() As String
        Get
            Return ResourceManager.GetString("AccordionControlSearchBoxPromptText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property AddOrRemove() As String
        Get
            Return ResourceManager.GetString("AddOrRemove", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property BarAllItems() As String
        Get
            Return ResourceManager.GetString("BarAllItems", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property BarUnassignedItems() As String
        Get
            Return ResourceManager.GetString("BarUnassignedItems", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CancelButton() As String
        Get
            Return ResourceManager.GetString("CancelButton", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CloseButton() As String
        Get
            Return ResourceManager.GetString("CloseButton", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CollapseRibbonSuperTipHeader() As String
        Get
            Return ResourceManager.GetString("CollapseRibbonSuperTipHeader", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CollapseRibbonSuperTipText() As String
        Get
            Return ResourceManager.GetString("CollapseRibbonSuperTipText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ColorAuto() As String
        Get
            Return ResourceManager.GetString("ColorAuto", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CustomizeButton() As String
        Get
            Return ResourceManager.GetString("CustomizeButton", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CustomizeQuickAccessToolbar() As String
        Get
            Return ResourceManager.GetString("CustomizeQuickAccessToolbar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CustomizeRibbon() As String
        Get
            Return ResourceManager.GetString("CustomizeRibbon", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CustomizeToolbarSuperTipText() As String
        Get
            Return ResourceManager.GetString("CustomizeToolbarSuperTipText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CustomizeToolbarText() As String
        Get
            Return ResourceManager.GetString("CustomizeToolbarText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CustomizeWindowCaption() As String
        Get
            Return ResourceManager.GetString("CustomizeWindowCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ExpandRibbonSuperTipHeader() As String
        Get
            Return ResourceManager.GetString("ExpandRibbonSuperTipHeader", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ExpandRibbonSuperTipText() As String
        Get
            Return ResourceManager.GetString("ExpandRibbonSuperTipText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormToolbar() As String
        Get
            Return ResourceManager.GetString("FormToolbar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FullScreenButton() As String
        Get
            Return ResourceManager.GetString("FullScreenButton", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property HelpButton() As String
        Get
            Return ResourceManager.GetString("HelpButton", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MaximizeButton() As String
        Get
            Return ResourceManager.GetString("MaximizeButton", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuAnimationFade() As String
        Get
            Return ResourceManager.GetString("MenuAnimationFade", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuAnimationNone() As String
        Get
            Return ResourceManager.GetString("MenuAnimationNone", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuAnimationRandom() As String
        Get
            Return ResourceManager.GetString("MenuAnimationRandom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuAnimationSlide() As String
        Get
            Return ResourceManager.GetString("MenuAnimationSlide", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuAnimationSystem() As String
        Get
            Return ResourceManager.GetString("MenuAnimationSystem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuAnimationUnfold() As String
        Get
            Return ResourceManager.GetString("MenuAnimationUnfold", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MinimizeButton() As String
        Get
            Return ResourceManager.GetString("MinimizeButton", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MoreCommands() As String
        Get
            Return ResourceManager.GetString("MoreCommands", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewMenuName() As String
        Get
            Return ResourceManager.GetString("NewMenuName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewStatusBarName() As String
        Get
            Return ResourceManager.GetString("NewStatusBarName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewToolbarCaption() As String
        Get
            Return ResourceManager.GetString("NewToolbarCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewToolbarCustomNameFormat() As String
        Get
            Return ResourceManager.GetString("NewToolbarCustomNameFormat", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewToolbarName() As String
        Get
            Return ResourceManager.GetString("NewToolbarName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property None() As String
        Get
            Return ResourceManager.GetString("None", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PopupMenuEditor() As String
        Get
            Return ResourceManager.GetString("PopupMenuEditor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RenameToolbarCaption() As String
        Get
            Return ResourceManager.GetString("RenameToolbarCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ResetBar() As String
        Get
            Return ResourceManager.GetString("ResetBar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ResetBarCaption() As String
        Get
            Return ResourceManager.GetString("ResetBarCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ResetButton() As String
        Get
            Return ResourceManager.GetString("ResetButton", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RestoreButton() As String
        Get
            Return ResourceManager.GetString("RestoreButton", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonAllPages() As String
        Get
            Return ResourceManager.GetString("RibbonAllPages", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonCaptionTextNone() As String
        Get
            Return ResourceManager.GetString("RibbonCaptionTextNone", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonCustomizationAddText() As String
        Get
            Return ResourceManager.GetString("RibbonCustomizationAddText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonCustomizationDownText() As String
        Get
            Return ResourceManager.GetString("RibbonCustomizationDownText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonCustomizationExportSettingsCommand() As String
        Get
            Return ResourceManager.GetString("RibbonCustomizationExportSettingsCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonCustomizationImportSettingsCommand() As String
        Get
            Return ResourceManager.GetString("RibbonCustomizationImportSettingsCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonCustomizationNewCategoryCommand() As String
        Get
            Return ResourceManager.GetString("RibbonCustomizationNewCategoryCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonCustomizationNewCategoryDefaultAlias() As String
        Get
            Return ResourceManager.GetString("RibbonCustomizationNewCategoryDefaultAlias", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonCustomizationNewGroupCommand() As String
        Get
            Return ResourceManager.GetString("RibbonCustomizationNewGroupCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonCustomizationNewGroupDefaultAlias() As String
        Get
            Return ResourceManager.GetString("RibbonCustomizationNewGroupDefaultAlias", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonCustomizationNewPageCommand() As String
        Get
            Return ResourceManager.GetString("RibbonCustomizationNewPageCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonCustomizationNewTabDefaultAlias() As String
        Get
            Return ResourceManager.GetString("RibbonCustomizationNewTabDefaultAlias", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonCustomizationOptionAllCommands() As String
        Get
            Return ResourceManager.GetString("RibbonCustomizationOptionAllCommands", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonCustomizationOptionAllTabs() As String
        Get
            Return ResourceManager.GetString("RibbonCustomizationOptionAllTabs", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonCustomizationRemoveText() As String
        Get
            Return ResourceManager.GetString("RibbonCustomizationRemoveText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonCustomizationRenameText() As String
        Get
            Return ResourceManager.GetString("RibbonCustomizationRenameText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonCustomizationResetSelectedTabSettingsCommand() As String
        Get
            Return ResourceManager.GetString("RibbonCustomizationResetSelectedTabSettingsCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonCustomizationResetSettingsCommand() As String
        Get
            Return ResourceManager.GetString("RibbonCustomizationResetSettingsCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonCustomizationStandardCustomItemSuffix() As String
        Get
            Return ResourceManager.GetString("RibbonCustomizationStandardCustomItemSuffix", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonCustomizationUpText() As String
        Get
            Return ResourceManager.GetString("RibbonCustomizationUpText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonExpandedItemCaption() As String
        Get
            Return ResourceManager.GetString("RibbonExpandedItemCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonExpandedItemDescription() As String
        Get
            Return ResourceManager.GetString("RibbonExpandedItemDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonFullScreenItemCaption() As String
        Get
            Return ResourceManager.GetString("RibbonFullScreenItemCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonFullScreenItemDescription() As String
        Get
            Return ResourceManager.GetString("RibbonFullScreenItemDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGalleryFilter() As String
        Get
            Return ResourceManager.GetString("RibbonGalleryFilter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonGalleryFilterNone() As String
        Get
            Return ResourceManager.GetString("RibbonGalleryFilterNone", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonMinimizedItemCaption() As String
        Get
            Return ResourceManager.GetString("RibbonMinimizedItemCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonMinimizedItemDescription() As String
        Get
            Return ResourceManager.GetString("RibbonMinimizedItemDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonSearchItemNoMatchesFound() As String
        Get
            Return ResourceManager.GetString("RibbonSearchItemNoMatchesFound", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonSearchItemNullText() As String
        Get
            Return ResourceManager.GetString("RibbonSearchItemNullText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonToolbarAbove() As String
        Get
            Return ResourceManager.GetString("RibbonToolbarAbove", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonToolbarAdd() As String
        Get
            Return ResourceManager.GetString("RibbonToolbarAdd", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonToolbarBelow() As String
        Get
            Return ResourceManager.GetString("RibbonToolbarBelow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonToolbarMinimizeRibbon() As String
        Get
            Return ResourceManager.GetString("RibbonToolbarMinimizeRibbon", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonToolbarRemove() As String
        Get
            Return ResourceManager.GetString("RibbonToolbarRemove", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonTouchMouseModeCommandText() As String
        Get
            Return ResourceManager.GetString("RibbonTouchMouseModeCommandText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonTouchMouseModeGalleryGroupText() As String
        Get
            Return ResourceManager.GetString("RibbonTouchMouseModeGalleryGroupText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonTouchMouseModeMouseItemDescription() As String
        Get
            Return ResourceManager.GetString("RibbonTouchMouseModeMouseItemDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonTouchMouseModeMouseItemText() As String
        Get
            Return ResourceManager.GetString("RibbonTouchMouseModeMouseItemText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonTouchMouseModeTouchItemDescription() As String
        Get
            Return ResourceManager.GetString("RibbonTouchMouseModeTouchItemDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonTouchMouseModeTouchItemText() As String
        Get
            Return ResourceManager.GetString("RibbonTouchMouseModeTouchItemText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonUnassignedPages() As String
        Get
            Return ResourceManager.GetString("RibbonUnassignedPages", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ShowScreenTipsOnToolbarsName() As String
        Get
            Return ResourceManager.GetString("ShowScreenTipsOnToolbarsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ShowShortcutKeysOnScreenTipsName() As String
        Get
            Return ResourceManager.GetString("ShowShortcutKeysOnScreenTipsName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SkinCaptions() As String
        Get
            Return ResourceManager.GetString("SkinCaptions", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SkinCategoryCustom() As String
        Get
            Return ResourceManager.GetString("SkinCategoryCustom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SkinCategoryDefault() As String
        Get
            Return ResourceManager.GetString("SkinCategoryDefault", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SkinCategoryLatestOfficeSkins() As String
        Get
            Return ResourceManager.GetString("SkinCategoryLatestOfficeSkins", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SkinCategoryPreviousOfficeSkins() As String
        Get
            Return ResourceManager.GetString("SkinCategoryPreviousOfficeSkins", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SkinCategoryRetro3D() As String
        Get
            Return ResourceManager.GetString("SkinCategoryRetro3D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SkinCategoryRetroFlat() As String
        Get
            Return ResourceManager.GetString("SkinCategoryRetroFlat", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SkinCategorySeasonal() As String
        Get
            Return ResourceManager.GetString("SkinCategorySeasonal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SkinCategorySVG() As String
        Get
            Return ResourceManager.GetString("SkinCategorySVG", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SkinCategoryThematic() As String
        Get
            Return ResourceManager.GetString("SkinCategoryThematic", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SkinCategoryThematicFlat() As String
        Get
            Return ResourceManager.GetString("SkinCategoryThematicFlat", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SkinCategoryVisualStudio() As String
        Get
            Return ResourceManager.GetString("SkinCategoryVisualStudio", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SkinPaletteGalleryDisabledItemCaption() As String
        Get
            Return ResourceManager.GetString("SkinPaletteGalleryDisabledItemCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SkinPaletteGalleryDisabledItemDescription() As String
        Get
            Return ResourceManager.GetString("SkinPaletteGalleryDisabledItemDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SkinsBonus() As String
        Get
            Return ResourceManager.GetString("SkinsBonus", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SkinsCustom() As String
        Get
            Return ResourceManager.GetString("SkinsCustom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SkinsMain() As String
        Get
            Return ResourceManager.GetString("SkinsMain", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SkinsOffice() As String
        Get
            Return ResourceManager.GetString("SkinsOffice", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SkinsTheme() As String
        Get
            Return ResourceManager.GetString("SkinsTheme", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SwitchRibbonsSuperTipHeader() As String
        Get
            Return ResourceManager.GetString("SwitchRibbonsSuperTipHeader", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SwitchRibbonsSuperTipText() As String
        Get
            Return ResourceManager.GetString("SwitchRibbonsSuperTipText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ToolBarMenu() As String
        Get
            Return ResourceManager.GetString("ToolBarMenu", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ToolbarNameCaption() As String
        Get
            Return ResourceManager.GetString("ToolbarNameCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Visible() As String
        Get
            Return ResourceManager.GetString("Visible", resourceCulture)
        End Get
    End Property
End Class
