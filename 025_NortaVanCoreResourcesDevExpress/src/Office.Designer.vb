Imports System.Reflection
Imports System.Resources
Imports System.Globalization
Imports System.ComponentModel

'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
 System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Class Office

    Private Shared resourceMan As System.Resources.ResourceManager

    Private Shared resourceCulture As System.Globalization.CultureInfo

    Friend Sub New()
        MyBase.New
    End Sub

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public Shared ReadOnly Property ResourceManager() As System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As System.Resources.ResourceManager = New System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.Office", GetType(Office).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property

    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public Shared Property Culture() As System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set(ByVal value As System.Globalization.CultureInfo)
            resourceCulture = value
        End Set
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Edit Hyperlink.
    '''</summary>
    Public Shared ReadOnly Property Caption_EditHyperlinkForm() As String
        Get
            Return ResourceManager.GetString("Caption_EditHyperlinkForm", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Edit the selected hyperlink..
    '''</summary>
    Public Shared ReadOnly Property Caption_EditHyperlinkFormDescription() As String
        Get
            Return ResourceManager.GetString("Caption_EditHyperlinkFormDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Insert Hyperlink.
    '''</summary>
    Public Shared ReadOnly Property Caption_InsertHyperlinkForm() As String
        Get
            Return ResourceManager.GetString("Caption_InsertHyperlinkForm", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Insert a new hyperlink..
    '''</summary>
    Public Shared ReadOnly Property Caption_InsertHyperlinkFormDescription() As String
        Get
            Return ResourceManager.GetString("Caption_InsertHyperlinkFormDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Centimeters.
    '''</summary>
    Public Shared ReadOnly Property Caption_UnitCentimeters() As String
        Get
            Return ResourceManager.GetString("Caption_UnitCentimeters", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Inches.
    '''</summary>
    Public Shared ReadOnly Property Caption_UnitInches() As String
        Get
            Return ResourceManager.GetString("Caption_UnitInches", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Millimeters.
    '''</summary>
    Public Shared ReadOnly Property Caption_UnitMillimeters() As String
        Get
            Return ResourceManager.GetString("Caption_UnitMillimeters", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Percent.
    '''</summary>
    Public Shared ReadOnly Property Caption_UnitPercent() As String
        Get
            Return ResourceManager.GetString("Caption_UnitPercent", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Points.
    '''</summary>
    Public Shared ReadOnly Property Caption_UnitPoints() As String
        Get
            Return ResourceManager.GetString("Caption_UnitPoints", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to All Files.
    '''</summary>
    Public Shared ReadOnly Property FileFilterDescription_AllFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_AllFiles", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to All Supported Files.
    '''</summary>
    Public Shared ReadOnly Property FileFilterDescription_AllSupportedFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_AllSupportedFiles", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Bitmap Files.
    '''</summary>
    Public Shared ReadOnly Property FileFilterDescription_BitmapFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_BitmapFiles", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Enhanced Metafile Format.
    '''</summary>
    Public Shared ReadOnly Property FileFilterDescription_EmfFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_EmfFiles", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CompuServe GIF.
    '''</summary>
    Public Shared ReadOnly Property FileFilterDescription_GifFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_GifFiles", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to JPEG File Interchange Format.
    '''</summary>
    Public Shared ReadOnly Property FileFilterDescription_JPEGFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_JPEGFiles", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Portable Network Graphic.
    '''</summary>
    Public Shared ReadOnly Property FileFilterDescription_PNGFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_PNGFiles", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Tag Image File Format.
    '''</summary>
    Public Shared ReadOnly Property FileFilterDescription_TiffFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_TiffFiles", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Windows Metafile.
    '''</summary>
    Public Shared ReadOnly Property FileFilterDescription_WmfFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_WmfFiles", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Center.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_AlignmentCenter() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AlignmentCenter", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Center the selected text.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_AlignmentCenterDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AlignmentCenterDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Justify.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_AlignmentJustify() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AlignmentJustify", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Align text so that it is spread to fill the entire width of the page..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_AlignmentJustifyDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AlignmentJustifyDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Align Text Left.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_AlignmentLeft() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AlignmentLeft", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Align the selected text left.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_AlignmentLeftDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AlignmentLeftDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Align Text Right.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_AlignmentRight() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AlignmentRight", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Align the selected text right.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_AlignmentRightDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AlignmentRightDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Color.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ChangeFontColor() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFontColor", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Change the color of the font of the selected text..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ChangeFontColorDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFontColorDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Font.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ChangeFontName() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFontName", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Change the font in the selected text..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ChangeFontNameDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFontNameDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Font Size.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ChangeFontSize() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFontSize", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Change the size of the font in the selected text..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ChangeFontSizeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFontSizeDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Clear Undo History.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ClearUndo() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ClearUndo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Delete the history of all reversed actions..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ClearUndoDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ClearUndoDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Copy.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_CopySelection() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CopySelection", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Copy the selected text or document part to the Office Clipboard..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_CopySelectionDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CopySelectionDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Cut.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_CutSelection() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CutSelection", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Cut the selected text or document part to the Office Clipboard..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_CutSelectionDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CutSelectionDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Shrink Font.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_DecreaseFontSize() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DecreaseFontSize", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Decrease the font size of the selected text..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_DecreaseFontSizeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DecreaseFontSizeDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Delete Comment.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_DeleteComment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteComment", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Delete the selected comment..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_DeleteCommentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteCommentDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Edit Comment.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_EditComment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditComment", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Edit the selected comment..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_EditCommentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditCommentDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Edit Hyperlink....
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_EditHyperlink() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditHyperlink", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Edit the selected hyperlink..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_EditHyperlinkDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditHyperlinkDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Encrypt....
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_Encrypt() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Encrypt", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Change the encryption settings of the document..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_EncryptDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EncryptDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Bring Forward.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_FloatingObjectBringForward() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectBringForward", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up the localized caption of the Bring Forward command group.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_FloatingObjectBringForwardCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectBringForwardCommandGroup", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Bring the selected floating object(s) one level closer to the front of the stack of overlapping objects..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_FloatingObjectBringForwardCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectBringForwardCommandGroupDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Bring the selected floating object(s) closer..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_FloatingObjectBringForwardDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectBringForwardDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Bring To Front.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_FloatingObjectBringToFront() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectBringToFront", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Bring the selected floating object(s) to the top of the stack of overlapping objects..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_FloatingObjectBringToFrontDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectBringToFrontDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Send Backward.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_FloatingObjectSendBackward() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectSendBackward", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up the localized caption of the Send Backward command group.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_FloatingObjectSendBackwardCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectSendBackwardCommandGroup", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Send the selected floating object(s) back one level closer to the bottom of the stack of overlapping objects..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_FloatingObjectSendBackwardCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectSendBackwardCommandGroupDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Send the selected floating object(s) moved down..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_FloatingObjectSendBackwardDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectSendBackwardDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Send To Back.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_FloatingObjectSendToBack() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectSendToBack", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Send the selected floating object(s) to the bottom of the stack of overlapping objects..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_FloatingObjectSendToBackDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectSendToBackDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Hyperlink....
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_Hyperlink() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Hyperlink", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Edit the hyperlink contained in the selected text..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_HyperlinkDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HyperlinkDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Grow Font.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_IncreaseFontSize() As String
        Get
            Return ResourceManager.GetString("MenuCmd_IncreaseFontSize", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Increase the font size of the selected text..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_IncreaseFontSizeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_IncreaseFontSizeDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Insert Comment.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_InsertComment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertComment", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Insert a comment on the selected text..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_InsertCommentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertCommentDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Insert Picture.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_InsertFloatingObjectPicture() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertFloatingObjectPicture", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Insert a new picture over the document..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_InsertFloatingObjectPictureDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertFloatingObjectPictureDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Hyperlink....
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_InsertHyperlink() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertHyperlink", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Edit the hyperlink contained in selected document part..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_InsertHyperlinkDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertHyperlinkDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Symbol.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_InsertSymbol() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSymbol", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Insert a symbol at the current cursor position..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_InsertSymbolDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSymbolDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Open....
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_LoadDocument() As String
        Get
            Return ResourceManager.GetString("MenuCmd_LoadDocument", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Load a document from the specified file..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_LoadDocumentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_LoadDocumentDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to New.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_NewEmptyDocument() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NewEmptyDocument", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Clear the document, so that it is blank..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_NewEmptyDocumentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NewEmptyDocumentDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Open Hyperlink.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_OpenHyperlink() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OpenHyperlink", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Open the hyperlink in the web browser..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_OpenHyperlinkDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OpenHyperlinkDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Moderate.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_PageMarginsModerate() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageMarginsModerate", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Change the top, bottom, left and right page margins to Moderate..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_PageMarginsModerateDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageMarginsModerateDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Narrow.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_PageMarginsNarrow() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageMarginsNarrow", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Change the top, bottom, left and right page margins to Narrow..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_PageMarginsNarrowDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageMarginsNarrowDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Normal.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_PageMarginsNormal() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageMarginsNormal", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Change the top, bottom, left and right page margins to Normal..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_PageMarginsNormalDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageMarginsNormalDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Wide.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_PageMarginsWide() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageMarginsWide", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Change the top, bottom, left and right page margins to Wide..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_PageMarginsWideDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageMarginsWideDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Orientation.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_PageOrientationCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageOrientationCommandGroup", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Change the page orientation..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_PageOrientationCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageOrientationCommandGroupDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Landscape.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_PageOrientationLandscape() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageOrientationLandscape", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Change the page orientation to Landscape..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_PageOrientationLandscapeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageOrientationLandscapeDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Portrait.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_PageOrientationPortrait() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageOrientationPortrait", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Change the page orientation to Portrait..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_PageOrientationPortraitDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PageOrientationPortraitDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Paste.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_Paste() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Paste", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Insert the contents of the Office Clipboard and use the pasted text formatting..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_PasteDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Print.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_Print() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Print", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Display the Print Dialog..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_PrintDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PrintDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Print Preview.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_PrintPreview() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PrintPreview", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Highlight pages that have no content and switch to the Print Preview Window..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_PrintPreviewDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PrintPreviewDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Quick Print.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_QuickPrint() As String
        Get
            Return ResourceManager.GetString("MenuCmd_QuickPrint", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Print the whole document, using the default printer..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_QuickPrintDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_QuickPrintDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Redo.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_Redo() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Redo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Reverse the last click of the Undo button..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_RedoDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RedoDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Remove Hyperlink.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_RemoveHyperlink() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveHyperlink", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Remove the hyperlink from the selected text..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_RemoveHyperlinkDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveHyperlinkDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Remove Hyperlinks.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_RemoveHyperlinks() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveHyperlinks", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Remove the hyperlinks from the selected text..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_RemoveHyperlinksDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveHyperlinksDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Save.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_SaveDocument() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SaveDocument", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Save As....
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_SaveDocumentAs() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SaveDocumentAs", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Display the Save As Dialog..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_SaveDocumentAsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SaveDocumentAsDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Save the document using the current file format and file name..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_SaveDocumentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SaveDocumentDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Paste Special... .
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ShowPasteSpecialForm() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ShowPasteSpecialForm", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Paste the Clipboard contents in the specified format.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ShowPasteSpecialFormDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ShowPasteSpecialFormDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Submenu for the zoom.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_StatusBarPopupMenuHeader() As String
        Get
            Return ResourceManager.GetString("MenuCmd_StatusBarPopupMenuHeader", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Zoom.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_StatusBarPopupMenuZoom() As String
        Get
            Return ResourceManager.GetString("MenuCmd_StatusBarPopupMenuZoom", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Slider.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_StatusBarPopupMenuZoomSlider() As String
        Get
            Return ResourceManager.GetString("MenuCmd_StatusBarPopupMenuZoomSlider", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Modify the Report zoom to the specified percentage..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_StatusBarZoomDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_StatusBarZoomDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Modify the Report zoom..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_StatusBarZoomSliderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_StatusBarZoomSliderDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Bold.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ToggleFontBold() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontBold", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Bold the selected text..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ToggleFontBoldDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontBoldDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Double Underline.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ToggleFontDoubleUnderline() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontDoubleUnderline", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Double underline the selected text..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ToggleFontDoubleUnderlineDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontDoubleUnderlineDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Italic.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ToggleFontItalic() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontItalic", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Italicize the selected text..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ToggleFontItalicDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontItalicDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Strikethrough.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ToggleFontStrikeout() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontStrikeout", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Strike out the selected text..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ToggleFontStrikeoutDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontStrikeoutDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Underline.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ToggleFontUnderline() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontUnderline", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Underline the selected text..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ToggleFontUnderlineDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontUnderlineDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Undo.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_Undo() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Undo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Reverse the last typing or deletion..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_UndoDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UndoDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to 100%.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_Zoom100Percent() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Zoom100Percent", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Modify the Report zoom to 100 percent..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_Zoom100PercentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Zoom100PercentDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Zoom In.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ZoomIn() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ZoomIn", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Modify the Report zoom to the next larger preset value..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ZoomInDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ZoomInDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Zoom Out.
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ZoomOut() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ZoomOut", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Modify the Report zoom to the next smaller preset value..
    '''</summary>
    Public Shared ReadOnly Property MenuCmd_ZoomOutDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ZoomOutDescription", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Internal error: output corrupted..
    '''</summary>
    Public Shared ReadOnly Property Msg_InternalError() As String
        Get
            Return ResourceManager.GetString("Msg_InternalError", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to INTERNAL ERROR: Invalid call to &apos;BeginInit&apos;..
    '''</summary>
    Public Shared ReadOnly Property Msg_InvalidBeginInit() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidBeginInit", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to INTERNAL ERROR: Invalid call to &apos;BeginUpdate&apos;..
    '''</summary>
    Public Shared ReadOnly Property Msg_InvalidBeginUpdate() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidBeginUpdate", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ERROR: CopyFromDocumentModel could be called only on empty RichEditDocumentServer..
    '''</summary>
    Public Shared ReadOnly Property Msg_InvalidCopyFromDocumentModel() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidCopyFromDocumentModel", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to INTERNAL ERROR: Invalid call to &apos;EndInit&apos;..
    '''</summary>
    Public Shared ReadOnly Property Msg_InvalidEndInit() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidEndInit", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to INTERNAL ERROR: Invalid call to &apos;EndUpdate&apos;..
    '''</summary>
    Public Shared ReadOnly Property Msg_InvalidEndUpdate() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidEndUpdate", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Font size must be 256 or less..
    '''</summary>
    Public Shared ReadOnly Property Msg_InvalidFontSize() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidFontSize", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to &quot;{0}&quot; is not a valid number..
    '''</summary>
    Public Shared ReadOnly Property Msg_InvalidNumber() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidNumber", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to INTERNAL ERROR: Invalid number converter value..
    '''</summary>
    Public Shared ReadOnly Property Msg_InvalidNumberConverterValue() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidNumberConverterValue", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to INTERNAL ERROR: INVALID call to &apos;AddDataSource&apos;..
    '''</summary>
    Public Shared ReadOnly Property Msg_InvalidRemoveDataSource() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidRemoveDataSource", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to is not valid..
    '''</summary>
    Public Shared ReadOnly Property Msg_IsNotValid() As String
        Get
            Return ResourceManager.GetString("Msg_IsNotValid", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Loading....
    '''</summary>
    Public Shared ReadOnly Property Msg_Loading() As String
        Get
            Return ResourceManager.GetString("Msg_Loading", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Magic number not found: {0}.
    '''</summary>
    Public Shared ReadOnly Property Msg_MagicNumberNotFound() As String
        Get
            Return ResourceManager.GetString("Msg_MagicNumberNotFound", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Unsupported format or corrupted file..
    '''</summary>
    Public Shared ReadOnly Property Msg_UnsupportedFormatOrCorruptedFile() As String
        Get
            Return ResourceManager.GetString("Msg_UnsupportedFormatOrCorruptedFile", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to cm.
    '''</summary>
    Public Shared ReadOnly Property UnitAbbreviation_Centimeter() As String
        Get
            Return ResourceManager.GetString("UnitAbbreviation_Centimeter", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to in.
    '''</summary>
    Public Shared ReadOnly Property UnitAbbreviation_Inch() As String
        Get
            Return ResourceManager.GetString("UnitAbbreviation_Inch", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to mm.
    '''</summary>
    Public Shared ReadOnly Property UnitAbbreviation_Millimeter() As String
        Get
            Return ResourceManager.GetString("UnitAbbreviation_Millimeter", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to %.
    '''</summary>
    Public Shared ReadOnly Property UnitAbbreviation_Percent() As String
        Get
            Return ResourceManager.GetString("UnitAbbreviation_Percent", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to pc.
    '''</summary>
    Public Shared ReadOnly Property UnitAbbreviation_Pica() As String
        Get
            Return ResourceManager.GetString("UnitAbbreviation_Pica", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to pt.
    '''</summary>
    Public Shared ReadOnly Property UnitAbbreviation_Point() As String
        Get
            Return ResourceManager.GetString("UnitAbbreviation_Point", resourceCulture)
        End Get
    End Property
End Class
