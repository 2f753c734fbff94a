Option Strict On
Option Explicit On

Imports System


''' <summary>
'''   A strongly-typed resource class, for looking up localized strings, etc.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class PdfCore
    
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
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.PdfCore", GetType(PdfCore).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    ''<summary>
    ''  Overrides the current thread's CurrentUICulture property for all
    ''  resource lookups using this strongly typed resource class.
    ''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property
    
    Public Shared ReadOnly Property AnnotationFilterTypeCaret() As String
        Get
            Return ResourceManager.GetString("AnnotationFilterTypeCaret", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AnnotationFilterTypeCircle() As String
        Get
            Return ResourceManager.GetString("AnnotationFilterTypeCircle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AnnotationFilterTypeCustom() As String
        Get
            Return ResourceManager.GetString("AnnotationFilterTypeCustom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AnnotationFilterTypeFileAttachment() As String
        Get
            Return ResourceManager.GetString("AnnotationFilterTypeFileAttachment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AnnotationFilterTypeFreeText() As String
        Get
            Return ResourceManager.GetString("AnnotationFilterTypeFreeText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AnnotationFilterTypeHighlight() As String
        Get
            Return ResourceManager.GetString("AnnotationFilterTypeHighlight", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AnnotationFilterTypeInk() As String
        Get
            Return ResourceManager.GetString("AnnotationFilterTypeInk", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AnnotationFilterTypeLine() As String
        Get
            Return ResourceManager.GetString("AnnotationFilterTypeLine", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AnnotationFilterTypePolygon() As String
        Get
            Return ResourceManager.GetString("AnnotationFilterTypePolygon", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AnnotationFilterTypePolyLine() As String
        Get
            Return ResourceManager.GetString("AnnotationFilterTypePolyLine", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AnnotationFilterTypeRedaction() As String
        Get
            Return ResourceManager.GetString("AnnotationFilterTypeRedaction", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AnnotationFilterTypeRubberStamp() As String
        Get
            Return ResourceManager.GetString("AnnotationFilterTypeRubberStamp", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AnnotationFilterTypeSound() As String
        Get
            Return ResourceManager.GetString("AnnotationFilterTypeSound", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AnnotationFilterTypeSquare() As String
        Get
            Return ResourceManager.GetString("AnnotationFilterTypeSquare", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AnnotationFilterTypeSquiggly() As String
        Get
            Return ResourceManager.GetString("AnnotationFilterTypeSquiggly", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AnnotationFilterTypeStrikethrough() As String
        Get
            Return ResourceManager.GetString("AnnotationFilterTypeStrikethrough", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AnnotationFilterTypeText() As String
        Get
            Return ResourceManager.GetString("AnnotationFilterTypeText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AnnotationFilterTypeUnderline() As String
        Get
            Return ResourceManager.GetString("AnnotationFilterTypeUnderline", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DefaultDocumentName() As String
        Get
            Return ResourceManager.GetString("DefaultDocumentName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FileSize() As String
        Get
            Return ResourceManager.GetString("FileSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FileSizeInBytes() As String
        Get
            Return ResourceManager.GetString("FileSizeInBytes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgAcroFormFieldNameCantBeEmpty() As String
        Get
            Return ResourceManager.GetString("MsgAcroFormFieldNameCantBeEmpty", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgAcroFormFieldNameDuplication() As String
        Get
            Return ResourceManager.GetString("MsgAcroFormFieldNameDuplication", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgAttachmentHintDescription() As String
        Get
            Return ResourceManager.GetString("MsgAttachmentHintDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgAttachmentHintFileName() As String
        Get
            Return ResourceManager.GetString("MsgAttachmentHintFileName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgAttachmentHintModificationDate() As String
        Get
            Return ResourceManager.GetString("MsgAttachmentHintModificationDate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgAttachmentHintSize() As String
        Get
            Return ResourceManager.GetString("MsgAttachmentHintSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgCantSetSelectedIndexWithoutValues() As String
        Get
            Return ResourceManager.GetString("MsgCantSetSelectedIndexWithoutValues", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgEmptyCustomPropertyName() As String
        Get
            Return ResourceManager.GetString("MsgEmptyCustomPropertyName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgEntryPointNotFound() As String
        Get
            Return ResourceManager.GetString("MsgEntryPointNotFound", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgFormDataNotFound() As String
        Get
            Return ResourceManager.GetString("MsgFormDataNotFound", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgICULibraryNotFound() As String
        Get
            Return ResourceManager.GetString("MsgICULibraryNotFound", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncompatibleOperationWithCurrentDocumentFormat() As String
        Get
            Return ResourceManager.GetString("MsgIncompatibleOperationWithCurrentDocumentFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectAcroFormExportValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectAcroFormExportValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectAcroFormFieldNameContainsPeriod() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectAcroFormFieldNameContainsPeriod", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectAction() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectAction", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectBookmarkListValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectBookmarkListValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectButtonFormFieldValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectButtonFormFieldValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectChoiceFormFieldValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectChoiceFormFieldValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectColorComponentValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectColorComponentValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectDashLength() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDashLength", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectDashPattern() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDashPattern", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectDashPatternArraySize() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDashPatternArraySize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectDestination() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDestination", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectDestinationPage() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDestinationPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectDpi() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDpi", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectFlatnessTolerance() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectFlatnessTolerance", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectFormDataFile() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectFormDataFile", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectGapLength() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectGapLength", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectGlyphPosition() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectGlyphPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectInsertingPageNumber() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectInsertingPageNumber", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectLargestEdgeLength() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectLargestEdgeLength", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectLineWidth() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectLineWidth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectListSize() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectListSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectMarkedContentTag() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectMarkedContentTag", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectMarkupAnnotation() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectMarkupAnnotation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectMiterLimit() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectMiterLimit", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectOpacity() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectOpacity", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectPageArtBox() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPageArtBox", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectPageBleedBox() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPageBleedBox", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectPageCropBox() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPageCropBox", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectPageNumber() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPageNumber", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectPageRotate() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPageRotate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectPageTrimBox() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPageTrimBox", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectPdfData() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPdfData", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectPdfPassword() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPdfPassword", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectPrintableFilePath() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPrintableFilePath", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectRectangleHeight() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectRectangleHeight", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectRectangleWidth() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectRectangleWidth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectSelectedIndexValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSelectedIndexValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectText() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectTextFormFieldValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTextFormFieldValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectTextHorizontalScaling() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTextHorizontalScaling", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectZoom() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectZoom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgMissingPageNumbers() As String
        Get
            Return ResourceManager.GetString("MsgMissingPageNumbers", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgPageNumberShouldBePositive() As String
        Get
            Return ResourceManager.GetString("MsgPageNumberShouldBePositive", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgPartialTrustEnvironmentLimitation() As String
        Get
            Return ResourceManager.GetString("MsgPartialTrustEnvironmentLimitation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgSharedLibraryNotFound() As String
        Get
            Return ResourceManager.GetString("MsgSharedLibraryNotFound", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgShouldEmbedFonts() As String
        Get
            Return ResourceManager.GetString("MsgShouldEmbedFonts", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgStreamIsInUse() As String
        Get
            Return ResourceManager.GetString("MsgStreamIsInUse", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgUnavailableOperation() As String
        Get
            Return ResourceManager.GetString("MsgUnavailableOperation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgUnresolvedXmpPrefix() As String
        Get
            Return ResourceManager.GetString("MsgUnresolvedXmpPrefix", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgUnsupportedAnnotationType() As String
        Get
            Return ResourceManager.GetString("MsgUnsupportedAnnotationType", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgUnsupportedBrushType() As String
        Get
            Return ResourceManager.GetString("MsgUnsupportedBrushType", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgUnsupportedEncryption() As String
        Get
            Return ResourceManager.GetString("MsgUnsupportedEncryption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgUnsupportedFileAttachments() As String
        Get
            Return ResourceManager.GetString("MsgUnsupportedFileAttachments", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgUnsupportedGraphicsOperation() As String
        Get
            Return ResourceManager.GetString("MsgUnsupportedGraphicsOperation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgUnsupportedGraphicsUnit() As String
        Get
            Return ResourceManager.GetString("MsgUnsupportedGraphicsUnit", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgUnsupportedStream() As String
        Get
            Return ResourceManager.GetString("MsgUnsupportedStream", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgUnsupportedStreamForLoadOperation() As String
        Get
            Return ResourceManager.GetString("MsgUnsupportedStreamForLoadOperation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgUnsupportedStreamForSaveOperation() As String
        Get
            Return ResourceManager.GetString("MsgUnsupportedStreamForSaveOperation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgWinOnlyLimitation() As String
        Get
            Return ResourceManager.GetString("MsgWinOnlyLimitation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgZeroColorComponentsCount() As String
        Get
            Return ResourceManager.GetString("MsgZeroColorComponentsCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SignatureAppearanceCommonNameFormatString() As String
        Get
            Return ResourceManager.GetString("SignatureAppearanceCommonNameFormatString", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SignatureAppearanceDateFormatString() As String
        Get
            Return ResourceManager.GetString("SignatureAppearanceDateFormatString", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SignatureAppearanceDistinguishedNameFormatString() As String
        Get
            Return ResourceManager.GetString("SignatureAppearanceDistinguishedNameFormatString", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SignatureAppearanceLocationFormatString() As String
        Get
            Return ResourceManager.GetString("SignatureAppearanceLocationFormatString", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SignatureAppearanceReasonFormatString() As String
        Get
            Return ResourceManager.GetString("SignatureAppearanceReasonFormatString", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property StickyNoteDefaultSubject() As String
        Get
            Return ResourceManager.GetString("StickyNoteDefaultSubject", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextHighlightDefaultSubject() As String
        Get
            Return ResourceManager.GetString("TextHighlightDefaultSubject", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextStrikethroughDefaultSubject() As String
        Get
            Return ResourceManager.GetString("TextStrikethroughDefaultSubject", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextUnderlineDefaultSubject() As String
        Get
            Return ResourceManager.GetString("TextUnderlineDefaultSubject", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UnitExaBytes() As String
        Get
            Return ResourceManager.GetString("UnitExaBytes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UnitGigaBytes() As String
        Get
            Return ResourceManager.GetString("UnitGigaBytes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UnitKiloBytes() As String
        Get
            Return ResourceManager.GetString("UnitKiloBytes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UnitMegaBytes() As String
        Get
            Return ResourceManager.GetString("UnitMegaBytes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UnitPetaBytes() As String
        Get
            Return ResourceManager.GetString("UnitPetaBytes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UnitTeraBytes() As String
        Get
            Return ResourceManager.GetString("UnitTeraBytes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UnitZettaBytes() As String
        Get
            Return ResourceManager.GetString("UnitZettaBytes", resourceCulture)
        End Get
    End Property
End Class
