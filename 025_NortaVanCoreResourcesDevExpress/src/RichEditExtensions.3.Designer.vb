Partial Public Class RichEditExtensions

    Public Shared ReadOnly Property FieldMapPhoneticGuideFirstName() As String
        Get
            Return ResourceManager.GetString("FieldMapPhoneticGuideFirstName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapPhoneticGuideLastName() As String
        Get
            Return ResourceManager.GetString("FieldMapPhoneticGuideLastName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapPostalCode() As String
        Get
            Return ResourceManager.GetString("FieldMapPostalCode", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapState() As String
        Get
            Return ResourceManager.GetString("FieldMapState", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapSuffix() As String
        Get
            Return ResourceManager.GetString("FieldMapSuffix", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapTitle() As String
        Get
            Return ResourceManager.GetString("FieldMapTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapUniqueId() As String
        Get
            Return ResourceManager.GetString("FieldMapUniqueId", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapWebPage() As String
        Get
            Return ResourceManager.GetString("FieldMapWebPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_AllFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_AllFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_AllSupportedFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_AllSupportedFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_BitmapFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_BitmapFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_DocFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_DocFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_DocmFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_DocmFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_DotFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_DotFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_DotmFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_DotmFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_DotxFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_DotxFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_EmfFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_EmfFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_ePubFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_ePubFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_FlatOpcFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_FlatOpcFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_FlatOpcMacroEnabledFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_FlatOpcMacroEnabledFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_FlatOpcMacroEnabledTemplateFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_FlatOpcMacroEnabledTemplateFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_FlatOpcTemplateFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_FlatOpcTemplateFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_GifFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_GifFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_HtmlFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_HtmlFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_JPEGFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_JPEGFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_MhtFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_MhtFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_OpenDocumentFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_OpenDocumentFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_OpenXmlFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_OpenXmlFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_PDFFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_PDFFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_PNGFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_PNGFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_RtfFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_RtfFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_TextFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_TextFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_TiffFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_TiffFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_WmfFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_WmfFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_WordMLFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_WordMLFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_XamlFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_XamlFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FindAndReplaceForm_AnyOneCharacterInTheSet() As String
        Get
            Return ResourceManager.GetString("FindAndReplaceForm_AnyOneCharacterInTheSet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FindAndReplaceForm_AnyOneCharacterNotInTheSet() As String
        Get
            Return ResourceManager.GetString("FindAndReplaceForm_AnyOneCharacterNotInTheSet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FindAndReplaceForm_AnySingleCharacter() As String
        Get
            Return ResourceManager.GetString("FindAndReplaceForm_AnySingleCharacter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FindAndReplaceForm_BeginningOfLine() As String
        Get
            Return ResourceManager.GetString("FindAndReplaceForm_BeginningOfLine", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FindAndReplaceForm_BeginningOfWord() As String
        Get
            Return ResourceManager.GetString("FindAndReplaceForm_BeginningOfWord", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FindAndReplaceForm_EndOfLine() As String
        Get
            Return ResourceManager.GetString("FindAndReplaceForm_EndOfLine", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FindAndReplaceForm_EndOfWord() As String
        Get
            Return ResourceManager.GetString("FindAndReplaceForm_EndOfWord", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FindAndReplaceForm_EscapeSpecialCharacter() As String
        Get
            Return ResourceManager.GetString("FindAndReplaceForm_EscapeSpecialCharacter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FindAndReplaceForm_Integer() As String
        Get
            Return ResourceManager.GetString("FindAndReplaceForm_Integer", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FindAndReplaceForm_OneOrMore() As String
        Get
            Return ResourceManager.GetString("FindAndReplaceForm_OneOrMore", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FindAndReplaceForm_Or() As String
        Get
            Return ResourceManager.GetString("FindAndReplaceForm_Or", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FindAndReplaceForm_SpaceOrTab() As String
        Get
            Return ResourceManager.GetString("FindAndReplaceForm_SpaceOrTab", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FindAndReplaceForm_TagExpression() As String
        Get
            Return ResourceManager.GetString("FindAndReplaceForm_TagExpression", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FindAndReplaceForm_TaggedExpression() As String
        Get
            Return ResourceManager.GetString("FindAndReplaceForm_TaggedExpression", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FindAndReplaceForm_WordCharacter() As String
        Get
            Return ResourceManager.GetString("FindAndReplaceForm_WordCharacter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FindAndReplaceForm_ZeroOrMore() As String
        Get
            Return ResourceManager.GetString("FindAndReplaceForm_ZeroOrMore", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_HorizontalPositionAlignmentCenter() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_HorizontalPositionAlignmentCenter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_HorizontalPositionAlignmentLeft() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_HorizontalPositionAlignmentLeft", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_HorizontalPositionAlignmentRight() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_HorizontalPositionAlignmentRight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_HorizontalPositionTypeCharacter() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_HorizontalPositionTypeCharacter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_HorizontalPositionTypeColumn() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_HorizontalPositionTypeColumn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_HorizontalPositionTypeInsideMargin() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_HorizontalPositionTypeInsideMargin", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_HorizontalPositionTypeLeftMargin() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_HorizontalPositionTypeLeftMargin", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_HorizontalPositionTypeMargin() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_HorizontalPositionTypeMargin", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_HorizontalPositionTypeOutsideMargin() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_HorizontalPositionTypeOutsideMargin", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_HorizontalPositionTypePage() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_HorizontalPositionTypePage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_HorizontalPositionTypeRightMargin() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_HorizontalPositionTypeRightMargin", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_VerticalPositionAlignmentBottom() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_VerticalPositionAlignmentBottom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_VerticalPositionAlignmentCenter() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_VerticalPositionAlignmentCenter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_VerticalPositionAlignmentInside() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_VerticalPositionAlignmentInside", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_VerticalPositionAlignmentOutside() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_VerticalPositionAlignmentOutside", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_VerticalPositionAlignmentTop() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_VerticalPositionAlignmentTop", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_VerticalPositionTypeBottomMargin() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_VerticalPositionTypeBottomMargin", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_VerticalPositionTypeInsideMargin() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_VerticalPositionTypeInsideMargin", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_VerticalPositionTypeLine() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_VerticalPositionTypeLine", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_VerticalPositionTypeMargin() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_VerticalPositionTypeMargin", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_VerticalPositionTypeOutsideMargin() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_VerticalPositionTypeOutsideMargin", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_VerticalPositionTypePage() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_VerticalPositionTypePage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_VerticalPositionTypeParagraph() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_VerticalPositionTypeParagraph", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FloatingObjectLayoutOptionsForm_VerticalPositionTypeTopMargin() As String
        Get
            Return ResourceManager.GetString("FloatingObjectLayoutOptionsForm_VerticalPositionTypeTopMargin", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FontStyle_Bold() As String
        Get
            Return ResourceManager.GetString("FontStyle_Bold", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FontStyle_BoldItalic() As String
        Get
            Return ResourceManager.GetString("FontStyle_BoldItalic", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FontStyle_Italic() As String
        Get
            Return ResourceManager.GetString("FontStyle_Italic", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FontStyle_Regular() As String
        Get
            Return ResourceManager.GetString("FontStyle_Regular", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FontStyle_Strikeout() As String
        Get
            Return ResourceManager.GetString("FontStyle_Strikeout", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FontStyle_Underline() As String
        Get
            Return ResourceManager.GetString("FontStyle_Underline", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property HyperlinkForm_EditHyperlinkTitle() As String
        Get
            Return ResourceManager.GetString("HyperlinkForm_EditHyperlinkTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property HyperlinkForm_InsertHyperlinkTitle() As String
        Get
            Return ResourceManager.GetString("HyperlinkForm_InsertHyperlinkTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property HyperlinkForm_SelectedBookmarkNone() As String
        Get
            Return ResourceManager.GetString("HyperlinkForm_SelectedBookmarkNone", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property HyperlinkForm_SelectionInDocument() As String
        Get
            Return ResourceManager.GetString("HyperlinkForm_SelectionInDocument", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertTableForm_InvalidColumnCount() As String
        Get
            Return ResourceManager.GetString("InsertTableForm_InvalidColumnCount", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertTableForm_InvalidRowCount() As String
        Get
            Return ResourceManager.GetString("InsertTableForm_InvalidRowCount", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property KeyName_Alt() As String
        Get
            Return ResourceManager.GetString("KeyName_Alt", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property KeyName_Control() As String
        Get
            Return ResourceManager.GetString("KeyName_Control", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property KeyName_Shift() As String
        Get
            Return ResourceManager.GetString("KeyName_Shift", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LinkedCharacterStyleFormatString() As String
        Get
            Return ResourceManager.GetString("LinkedCharacterStyleFormatString", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LocalizedStyleName_Hyperlink() As String
        Get
            Return ResourceManager.GetString("LocalizedStyleName_Hyperlink", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LocalizedStyleName_Normal() As String
        Get
            Return ResourceManager.GetString("LocalizedStyleName_Normal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_Accept() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Accept", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_AcceptAllChanges() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AcceptAllChanges", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_AcceptAllChangesAndStopTracking() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AcceptAllChangesAndStopTracking", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_AcceptAllChangesAndStopTrackingDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AcceptAllChangesAndStopTrackingDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_AcceptAllChangesDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AcceptAllChangesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_AcceptAllChangesShown() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AcceptAllChangesShown", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_AcceptAllChangesShownDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AcceptAllChangesShownDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_AcceptAndMoveToNextRevision() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AcceptAndMoveToNextRevision", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_AcceptAndMoveToNextRevisionDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AcceptAndMoveToNextRevisionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_AcceptCurrentRevision() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AcceptCurrentRevision", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_AcceptCurrentRevisionDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AcceptCurrentRevisionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_AcceptDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AcceptDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_AddParagraphsToTableOfContents() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AddParagraphsToTableOfContents", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_AddParagraphsToTableOfContentsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AddParagraphsToTableOfContentsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_AddSpacingAfterParagraph() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AddSpacingAfterParagraph", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_AddSpacingAfterParagraphDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AddSpacingAfterParagraphDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_AddSpacingBeforeParagraph() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AddSpacingBeforeParagraph", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_AddSpacingBeforeParagraphDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AddSpacingBeforeParagraphDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_AddWordToDictionary() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AddWordToDictionary", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_AddWordToDictionaryDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AddWordToDictionaryDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_AllAuthors() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AllAuthors", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_BackSpaceKey() As String
        Get
            Return ResourceManager.GetString("MenuCmd_BackSpaceKey", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_BackSpaceKeyDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_BackSpaceKeyDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_Bookmark() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Bookmark", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_BookmarkDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_BookmarkDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_BrowserPrint() As String
        Get
            Return ResourceManager.GetString("MenuCmd_BrowserPrint", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_BrowserPrintDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_BrowserPrintDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_BrowserPrintPreview() As String
        Get
            Return ResourceManager.GetString("MenuCmd_BrowserPrintPreview", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_BrowserPrintPreviewDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_BrowserPrintPreviewDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_CapitalizeEachWordTextCase() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CapitalizeEachWordTextCase", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_CapitalizeEachWordTextCaseDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CapitalizeEachWordTextCaseDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeCharacterStyle() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeCharacterStyle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeCharacterStyleDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeCharacterStyleDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeColumnCount() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeColumnCount", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeColumnCountDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeColumnCountDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeColumnSize() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeColumnSize", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeColumnSizeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeColumnSizeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeCurrentBorderRepositoryItemColor() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeCurrentBorderRepositoryItemColor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeCurrentBorderRepositoryItemColorDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeCurrentBorderRepositoryItemColorDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeCurrentBorderRepositoryItemLineStyle() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeCurrentBorderRepositoryItemLineStyle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeCurrentBorderRepositoryItemLineStyleDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeCurrentBorderRepositoryItemLineStyleDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeCurrentBorderRepositoryItemLineThickness() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeCurrentBorderRepositoryItemLineThickness", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeCurrentBorderRepositoryItemLineThicknessDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeCurrentBorderRepositoryItemLineThicknessDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeDisplayForReviewMode() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeDisplayForReviewMode", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeDisplayForReviewModeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeDisplayForReviewModeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeFloatingObjectAlignment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFloatingObjectAlignment", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeFloatingObjectAlignmentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFloatingObjectAlignmentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeFloatingObjectFillColor() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFloatingObjectFillColor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeFloatingObjectFillColorDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFloatingObjectFillColorDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeFloatingObjectOutlineColor() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFloatingObjectOutlineColor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeFloatingObjectOutlineColorDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFloatingObjectOutlineColorDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeFloatingObjectOutlineWidth() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFloatingObjectOutlineWidth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeFloatingObjectOutlineWidthDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFloatingObjectOutlineWidthDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeFloatingObjectTextWrapType() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFloatingObjectTextWrapType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeFloatingObjectTextWrapTypeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFloatingObjectTextWrapTypeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeFontColor() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFontColor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeFontColorDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFontColorDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeFontName() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFontName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeFontNameDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFontNameDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeFontSize() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFontSize", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeFontSizeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeFontSizeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeHyphenationOptions() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeHyphenationOptions", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeHyphenationOptionsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeHyphenationOptionsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeIndent() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeIndent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeIndentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeIndentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeLanguage() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeLanguage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeLanguageDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeLanguageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeMistakenWord() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeMistakenWord", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeMistakenWordDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeMistakenWordDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeNoProof() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeNoProof", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeNoProofDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeNoProofDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangePageColor() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangePageColor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangePageColorDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangePageColorDescription", resourceCulture)
        End Get
    End Property
End Class
