Option Strict Off
Option Explicit On

''' <summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Class XtraDialog

    Private Shared resourceMan As Global.System.Resources.ResourceManager

    Private Shared resourceCulture As Global.System.Globalization.CultureInfo

    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
    Friend Sub New()
        MyBase.New()
    End Sub

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.XtraDialog", GetType(XtraDialog).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property

    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set(ByVal value As Global.System.Globalization.CultureInfo)
            resourceCulture = value
        End Set
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property CancelButtonText() As String
        Get
            Return ResourceManager.GetString("CancelButtonText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContentViewMode() As String
        Get
            Return ResourceManager.GetString("ContentViewMode", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuAddNetworkPlaceCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuAddNetworkPlaceCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuCollapseCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuCollapseCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuConnectNetworkDriveCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuConnectNetworkDriveCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuCopyCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuCopyCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuCutCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuCutCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuDeleteCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuDeleteCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuDisconnectNetworkDriveCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuDisconnectNetworkDriveCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuDisplaySettingsCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuDisplaySettingsCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuEditCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuEditCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuEjectCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuEjectCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuExpandCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuExpandCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuExtractCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuExtractCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuFormatCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuFormatCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuLinkCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuLinkCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuManageCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuManageCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuOpenAsCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuOpenAsCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuOpenCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuOpenCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuOpenContainingCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuOpenContainingCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuPasteCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuPasteCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuPersonalizeCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuPersonalizeCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuPinToHomeCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuPinToHomeCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuPreviousVersionsCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuPreviousVersionsCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuPrintCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuPrintCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuPropertiesCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuPropertiesCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuRenameCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuRenameCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuSelectCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuSelectCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuUpdateEncryptionSettingsWorkCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuUpdateEncryptionSettingsWorkCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ContextMenuWindowsShareCommandText() As String
        Get
            Return ResourceManager.GetString("ContextMenuWindowsShareCommandText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property CreatePromptMessage() As String
        Get
            Return ResourceManager.GetString("CreatePromptMessage", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DetailsView_DateModifiedColumnCaption() As String
        Get
            Return ResourceManager.GetString("DetailsView_DateModifiedColumnCaption", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DetailsView_NameColumnCaption() As String
        Get
            Return ResourceManager.GetString("DetailsView_NameColumnCaption", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DetailsView_SizeColumnCaption() As String
        Get
            Return ResourceManager.GetString("DetailsView_SizeColumnCaption", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DetailsView_TypeColumnCaption() As String
        Get
            Return ResourceManager.GetString("DetailsView_TypeColumnCaption", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DetailsViewMode() As String
        Get
            Return ResourceManager.GetString("DetailsViewMode", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DragDrop_CopyTooltip() As String
        Get
            Return ResourceManager.GetString("DragDrop_CopyTooltip", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DragDrop_LinkTooltip() As String
        Get
            Return ResourceManager.GetString("DragDrop_LinkTooltip", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DragDrop_MoveTooltip() As String
        Get
            Return ResourceManager.GetString("DragDrop_MoveTooltip", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DragDropConfirmationDialog_Copy() As String
        Get
            Return ResourceManager.GetString("DragDropConfirmationDialog_Copy", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DragDropConfirmationDialog_CreateLink() As String
        Get
            Return ResourceManager.GetString("DragDropConfirmationDialog_CreateLink", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DragDropConfirmationDialog_Move() As String
        Get
            Return ResourceManager.GetString("DragDropConfirmationDialog_Move", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ExtraLargeViewMode() As String
        Get
            Return ResourceManager.GetString("ExtraLargeViewMode", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FileIsReadOnlyMessage() As String
        Get
            Return ResourceManager.GetString("FileIsReadOnlyMessage", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FileNameLabelText() As String
        Get
            Return ResourceManager.GetString("FileNameLabelText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FileNotFoundMessage() As String
        Get
            Return ResourceManager.GetString("FileNotFoundMessage", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FolderBrowserDialogDefaultTitle() As String
        Get
            Return ResourceManager.GetString("FolderBrowserDialogDefaultTitle", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property InvalidFileNameMessage() As String
        Get
            Return ResourceManager.GetString("InvalidFileNameMessage", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property InvalidFolderNameMessage() As String
        Get
            Return ResourceManager.GetString("InvalidFolderNameMessage", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property LargeViewMode() As String
        Get
            Return ResourceManager.GetString("LargeViewMode", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ListViewMode() As String
        Get
            Return ResourceManager.GetString("ListViewMode", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property MakeNewFolderButtonText() As String
        Get
            Return ResourceManager.GetString("MakeNewFolderButtonText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property MediumViewMode() As String
        Get
            Return ResourceManager.GetString("MediumViewMode", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property MessageBoxCaption() As String
        Get
            Return ResourceManager.GetString("MessageBoxCaption", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property NewFolderButtonText() As String
        Get
            Return ResourceManager.GetString("NewFolderButtonText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property NewFolderText() As String
        Get
            Return ResourceManager.GetString("NewFolderText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property NewStyleFolderBrowserFileNameLabelText() As String
        Get
            Return ResourceManager.GetString("NewStyleFolderBrowserFileNameLabelText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property OkButtonText() As String
        Get
            Return ResourceManager.GetString("OkButtonText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property OpenFileDialogDefaultTitle() As String
        Get
            Return ResourceManager.GetString("OpenFileDialogDefaultTitle", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property OpenFileDialogOkButtonText() As String
        Get
            Return ResourceManager.GetString("OpenFileDialogOkButtonText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property OverwritePromptMessage() As String
        Get
            Return ResourceManager.GetString("OverwritePromptMessage", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property PathError_Caption() As String
        Get
            Return ResourceManager.GetString("PathError_Caption", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property PathError_MessageFormatString() As String
        Get
            Return ResourceManager.GetString("PathError_MessageFormatString", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property PathNotExistsMessage() As String
        Get
            Return ResourceManager.GetString("PathNotExistsMessage", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property PromptMessagesCaption() As String
        Get
            Return ResourceManager.GetString("PromptMessagesCaption", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property SaveFileDialogDefaultTitle() As String
        Get
            Return ResourceManager.GetString("SaveFileDialogDefaultTitle", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property SaveFileDialogFolderWritePermissionMessage() As String
        Get
            Return ResourceManager.GetString("SaveFileDialogFolderWritePermissionMessage", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property SaveFileDialogOkButtonText() As String
        Get
            Return ResourceManager.GetString("SaveFileDialogOkButtonText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property SmallViewMode() As String
        Get
            Return ResourceManager.GetString("SmallViewMode", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property TilesViewMode() As String
        Get
            Return ResourceManager.GetString("TilesViewMode", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property WideFolderBrowserInvalidFolderLocation() As String
        Get
            Return ResourceManager.GetString("WideFolderBrowserInvalidFolderLocation", resourceCulture)
        End Get
    End Property

End Class
