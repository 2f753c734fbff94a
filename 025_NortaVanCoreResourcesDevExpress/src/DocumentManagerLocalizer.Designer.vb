Option Strict On
Option Explicit On



<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class DocumentManagerLocalizer
	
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
				Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.DocumentManagerLocalizer", GetType(DocumentManagerLocalizer).Assembly)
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
	
	Public Shared ReadOnly Property ActivateDocumentButtonText() As String
		Get
			Return ResourceManager.GetString("ActivateDocumentButtonText", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property ApplyWorkspaceButtonText() As String
		Get
			Return ResourceManager.GetString("ApplyWorkspaceButtonText", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CaptureWorkspaceItemCaption() As String
		Get
			Return ResourceManager.GetString("CaptureWorkspaceItemCaption", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CloseAllDocumentsButtonText() As String
		Get
			Return ResourceManager.GetString("CloseAllDocumentsButtonText", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CloseAllDocumentsWarningMessage() As String
		Get
			Return ResourceManager.GetString("CloseAllDocumentsWarningMessage", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CloseDocumentButtonText() As String
		Get
			Return ResourceManager.GetString("CloseDocumentButtonText", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CloseDocumentWarningMessage() As String
		Get
			Return ResourceManager.GetString("CloseDocumentWarningMessage", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandActivate() As String
		Get
			Return ResourceManager.GetString("CommandActivate", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandArrangeIcons() As String
		Get
			Return ResourceManager.GetString("CommandArrangeIcons", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandBack() As String
		Get
			Return ResourceManager.GetString("CommandBack", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandBackDescription() As String
		Get
			Return ResourceManager.GetString("CommandBackDescription", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandCascade() As String
		Get
			Return ResourceManager.GetString("CommandCascade", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandClearSelection() As String
		Get
			Return ResourceManager.GetString("CommandClearSelection", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandClearSelectionDescription() As String
		Get
			Return ResourceManager.GetString("CommandClearSelectionDescription", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandClose() As String
		Get
			Return ResourceManager.GetString("CommandClose", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandCloseAll() As String
		Get
			Return ResourceManager.GetString("CommandCloseAll", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandCloseAllButPinned() As String
		Get
			Return ResourceManager.GetString("CommandCloseAllButPinned", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandCloseAllButThis() As String
		Get
			Return ResourceManager.GetString("CommandCloseAllButThis", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandDetail() As String
		Get
			Return ResourceManager.GetString("CommandDetail", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandDetailDescription() As String
		Get
			Return ResourceManager.GetString("CommandDetailDescription", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandDisableFullScreenMode() As String
		Get
			Return ResourceManager.GetString("CommandDisableFullScreenMode", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandDisableFullScreenModeDescription() As String
		Get
			Return ResourceManager.GetString("CommandDisableFullScreenModeDescription", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandDock() As String
		Get
			Return ResourceManager.GetString("CommandDock", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandDockAll() As String
		Get
			Return ResourceManager.GetString("CommandDockAll", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandDockWidget() As String
		Get
			Return ResourceManager.GetString("CommandDockWidget", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandEnableFullScreenMode() As String
		Get
			Return ResourceManager.GetString("CommandEnableFullScreenMode", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandEnableFullScreenModeDescription() As String
		Get
			Return ResourceManager.GetString("CommandEnableFullScreenModeDescription", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandExit() As String
		Get
			Return ResourceManager.GetString("CommandExit", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandExitDescription() As String
		Get
			Return ResourceManager.GetString("CommandExitDescription", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandFlip() As String
		Get
			Return ResourceManager.GetString("CommandFlip", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandFlipDescription() As String
		Get
			Return ResourceManager.GetString("CommandFlipDescription", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandFloat() As String
		Get
			Return ResourceManager.GetString("CommandFloat", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandFloatAll() As String
		Get
			Return ResourceManager.GetString("CommandFloatAll", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandHome() As String
		Get
			Return ResourceManager.GetString("CommandHome", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandHomeDescription() As String
		Get
			Return ResourceManager.GetString("CommandHomeDescription", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandHorizontalOrientation() As String
		Get
			Return ResourceManager.GetString("CommandHorizontalOrientation", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandMaximize() As String
		Get
			Return ResourceManager.GetString("CommandMaximize", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandMinimizeAll() As String
		Get
			Return ResourceManager.GetString("CommandMinimizeAll", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandMoveToMainDocumentGroup() As String
		Get
			Return ResourceManager.GetString("CommandMoveToMainDocumentGroup", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandMoveToNextDocumentGroup() As String
		Get
			Return ResourceManager.GetString("CommandMoveToNextDocumentGroup", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandMoveToPrevDocumentGroup() As String
		Get
			Return ResourceManager.GetString("CommandMoveToPrevDocumentGroup", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandNewDocumentGroup() As String
		Get
			Return ResourceManager.GetString("CommandNewDocumentGroup", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandNewHorizontalDocumentGroup() As String
		Get
			Return ResourceManager.GetString("CommandNewHorizontalDocumentGroup", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandNewVerticalDocumentGroup() As String
		Get
			Return ResourceManager.GetString("CommandNewVerticalDocumentGroup", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandOpenedWindowsDialog() As String
		Get
			Return ResourceManager.GetString("CommandOpenedWindowsDialog", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandOverview() As String
		Get
			Return ResourceManager.GetString("CommandOverview", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandOverviewDescription() As String
		Get
			Return ResourceManager.GetString("CommandOverviewDescription", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandPinTab() As String
		Get
			Return ResourceManager.GetString("CommandPinTab", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandResetLayout() As String
		Get
			Return ResourceManager.GetString("CommandResetLayout", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandRestore() As String
		Get
			Return ResourceManager.GetString("CommandRestore", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandRestoreAll() As String
		Get
			Return ResourceManager.GetString("CommandRestoreAll", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandRotate() As String
		Get
			Return ResourceManager.GetString("CommandRotate", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandRotateDescription() As String
		Get
			Return ResourceManager.GetString("CommandRotateDescription", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandTileHorizontal() As String
		Get
			Return ResourceManager.GetString("CommandTileHorizontal", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandTileLargeSize() As String
		Get
			Return ResourceManager.GetString("CommandTileLargeSize", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandTileLargeSizeDescription() As String
		Get
			Return ResourceManager.GetString("CommandTileLargeSizeDescription", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandTileMediumSize() As String
		Get
			Return ResourceManager.GetString("CommandTileMediumSize", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandTileMediumSizeDescription() As String
		Get
			Return ResourceManager.GetString("CommandTileMediumSizeDescription", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandTileSizeFlyoutPanel() As String
		Get
			Return ResourceManager.GetString("CommandTileSizeFlyoutPanel", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandTileSizeFlyoutPanelDescription() As String
		Get
			Return ResourceManager.GetString("CommandTileSizeFlyoutPanelDescription", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandTileSmallSize() As String
		Get
			Return ResourceManager.GetString("CommandTileSmallSize", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandTileSmallSizeDescription() As String
		Get
			Return ResourceManager.GetString("CommandTileSmallSizeDescription", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandTileVertical() As String
		Get
			Return ResourceManager.GetString("CommandTileVertical", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandTileWideSize() As String
		Get
			Return ResourceManager.GetString("CommandTileWideSize", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandTileWideSizeDescription() As String
		Get
			Return ResourceManager.GetString("CommandTileWideSizeDescription", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandToggleTileSize() As String
		Get
			Return ResourceManager.GetString("CommandToggleTileSize", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandToggleTileSizeDescription() As String
		Get
			Return ResourceManager.GetString("CommandToggleTileSizeDescription", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandUnpinTab() As String
		Get
			Return ResourceManager.GetString("CommandUnpinTab", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandVerticalOrientation() As String
		Get
			Return ResourceManager.GetString("CommandVerticalOrientation", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property CommandWorkspacesDialog() As String
		Get
			Return ResourceManager.GetString("CommandWorkspacesDialog", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property DeferredLoadingExceptionMessage() As String
		Get
			Return ResourceManager.GetString("DeferredLoadingExceptionMessage", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property DocumentModeInappropriateViewExceptionMessage() As String
		Get
			Return ResourceManager.GetString("DocumentModeInappropriateViewExceptionMessage", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property DuplicateDocumentInTileExceptionMessage() As String
		Get
			Return ResourceManager.GetString("DuplicateDocumentInTileExceptionMessage", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property InconsistentDocumentHostingExceptionMessage() As String
		Get
			Return ResourceManager.GetString("InconsistentDocumentHostingExceptionMessage", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property LoadingIndicatorCaption() As String
		Get
			Return ResourceManager.GetString("LoadingIndicatorCaption", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property LoadingIndicatorDescription() As String
		Get
			Return ResourceManager.GetString("LoadingIndicatorDescription", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property LoadWorkspaceButtonText() As String
		Get
			Return ResourceManager.GetString("LoadWorkspaceButtonText", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property LoadWorkspaceFormCaption() As String
		Get
			Return ResourceManager.GetString("LoadWorkspaceFormCaption", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property LoadWorkspaceItemCaption() As String
		Get
			Return ResourceManager.GetString("LoadWorkspaceItemCaption", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property NonDocumentModeInappropriateViewExceptionMessage() As String
		Get
			Return ResourceManager.GetString("NonDocumentModeInappropriateViewExceptionMessage", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property NonDocumentModeInitializationExceptionMessage() As String
		Get
			Return ResourceManager.GetString("NonDocumentModeInitializationExceptionMessage", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property NonUniqueNameExceptionMessage() As String
		Get
			Return ResourceManager.GetString("NonUniqueNameExceptionMessage", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property NoPreviewAvailableText() As String
		Get
			Return ResourceManager.GetString("NoPreviewAvailableText", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property NullParentContainerExceptionMessage() As String
		Get
			Return ResourceManager.GetString("NullParentContainerExceptionMessage", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property OpenedWindowsDialogCaption() As String
		Get
			Return ResourceManager.GetString("OpenedWindowsDialogCaption", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property OpenedWindowsDialogNameColumnCaption() As String
		Get
			Return ResourceManager.GetString("OpenedWindowsDialogNameColumnCaption", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property OpenedWindowsDialogPathColumnCaption() As String
		Get
			Return ResourceManager.GetString("OpenedWindowsDialogPathColumnCaption", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property OverlapAllControlsWarning() As String
		Get
			Return ResourceManager.GetString("OverlapAllControlsWarning", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property RemoveAllWorkspacesButtonText() As String
		Get
			Return ResourceManager.GetString("RemoveAllWorkspacesButtonText", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property RemoveAllWorkspacesWarningMessage() As String
		Get
			Return ResourceManager.GetString("RemoveAllWorkspacesWarningMessage", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property RemoveWorkspaceButtonText() As String
		Get
			Return ResourceManager.GetString("RemoveWorkspaceButtonText", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property RemoveWorkspaceItemCaption() As String
		Get
			Return ResourceManager.GetString("RemoveWorkspaceItemCaption", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property SaveCurrentWorkspaceItemCaption() As String
		Get
			Return ResourceManager.GetString("SaveCurrentWorkspaceItemCaption", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property SaveWorkspaceAsButtonText() As String
		Get
			Return ResourceManager.GetString("SaveWorkspaceAsButtonText", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property SaveWorkspaceButtonText() As String
		Get
			Return ResourceManager.GetString("SaveWorkspaceButtonText", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property SaveWorkspaceFormCaption() As String
		Get
			Return ResourceManager.GetString("SaveWorkspaceFormCaption", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property SaveWorkspaceItemCaption() As String
		Get
			Return ResourceManager.GetString("SaveWorkspaceItemCaption", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property SplashScreenCaption() As String
		Get
			Return ResourceManager.GetString("SplashScreenCaption", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property TabbedViewLayoutModeChangingDialogCaption() As String
		Get
			Return ResourceManager.GetString("TabbedViewLayoutModeChangingDialogCaption", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property TabbedViewLayoutModeChangingDialogText() As String
		Get
			Return ResourceManager.GetString("TabbedViewLayoutModeChangingDialogText", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property WorkspaceNameFormCaption() As String
		Get
			Return ResourceManager.GetString("WorkspaceNameFormCaption", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property WorkspaceNameFormErrorMessage() As String
		Get
			Return ResourceManager.GetString("WorkspaceNameFormErrorMessage", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property WorkspaceNameWarningMessage() As String
		Get
			Return ResourceManager.GetString("WorkspaceNameWarningMessage", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property WorkspaceRemoveCaption() As String
		Get
			Return ResourceManager.GetString("WorkspaceRemoveCaption", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property WorkspaceRemoveWarningMessage() As String
		Get
			Return ResourceManager.GetString("WorkspaceRemoveWarningMessage", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property WorkspacesDialogCaption() As String
		Get
			Return ResourceManager.GetString("WorkspacesDialogCaption", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property WorkspacesDialogNameColumnCaption() As String
		Get
			Return ResourceManager.GetString("WorkspacesDialogNameColumnCaption", resourceCulture)
		End Get
	End Property
	
	Public Shared ReadOnly Property WorkspacesDialogPathColumnCaption() As String
		Get
			Return ResourceManager.GetString("WorkspacesDialogPathColumnCaption", resourceCulture)
		End Get
	End Property
End Class
