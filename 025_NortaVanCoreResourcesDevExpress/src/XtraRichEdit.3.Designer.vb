Partial Public Class XtraRichEdit

    Public Shared ReadOnly Property MenuCmd_HighlightTextDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HighlightTextDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_Hyperlink() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Hyperlink", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HyperlinkDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HyperlinkDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_IgnoreAllMistakenWords() As String
        Get
            Return ResourceManager.GetString("MenuCmd_IgnoreAllMistakenWords", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_IgnoreAllMistakenWordsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_IgnoreAllMistakenWordsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_IgnoreMistakenWord() As String
        Get
            Return ResourceManager.GetString("MenuCmd_IgnoreMistakenWord", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_IgnoreMistakenWordDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_IgnoreMistakenWordDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_IncreaseFontSize() As String
        Get
            Return ResourceManager.GetString("MenuCmd_IncreaseFontSize", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_IncreaseFontSizeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_IncreaseFontSizeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_IncrementFontSize() As String
        Get
            Return ResourceManager.GetString("MenuCmd_IncrementFontSize", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_IncrementFontSizeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_IncrementFontSizeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_IncrementIndent() As String
        Get
            Return ResourceManager.GetString("MenuCmd_IncrementIndent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_IncrementIndentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_IncrementIndentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_IncrementNumerationFromParagraph() As String
        Get
            Return ResourceManager.GetString("MenuCmd_IncrementNumerationFromParagraph", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_IncrementNumerationFromParagraphDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_IncrementNumerationFromParagraphDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_IncrementParagraphLeftIndent() As String
        Get
            Return ResourceManager.GetString("MenuCmd_IncrementParagraphLeftIndent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_IncrementParagraphLeftIndentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_IncrementParagraphLeftIndentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_IncrementParagraphOutlineLevel() As String
        Get
            Return ResourceManager.GetString("MenuCmd_IncrementParagraphOutlineLevel", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_IncrementParagraphOutlineLevelDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_IncrementParagraphOutlineLevelDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertBreak() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertBreak", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertBreakDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertBreakDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertBulletList() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertBulletList", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertBulletListDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertBulletListDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertCaptionPlaceholder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertCaptionPlaceholder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertCaptionPlaceholderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertCaptionPlaceholderDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertClosingDoubleQuotationMark() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertClosingDoubleQuotationMark", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertClosingDoubleQuotationMarkDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertClosingDoubleQuotationMarkDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertClosingSingleQuotationMark() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertClosingSingleQuotationMark", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertClosingSingleQuotationMarkDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertClosingSingleQuotationMarkDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertColumnBreak() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertColumnBreak", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertColumnBreakDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertColumnBreakDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertCopyrightSymbol() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertCopyrightSymbol", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertCopyrightSymbolDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertCopyrightSymbolDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertEllipsis() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertEllipsis", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertEllipsisDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertEllipsisDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertEmDash() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertEmDash", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertEmDashDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertEmDashDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertEnDash() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertEnDash", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertEnDashDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertEnDashDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertEndnote() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertEndnote", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertEndnoteDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertEndnoteDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertEquationsCaption() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertEquationsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertEquationsCaptionDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertEquationsCaptionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertField() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertField", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertFieldDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertFieldDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertFiguresCaption() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertFiguresCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertFiguresCaptionDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertFiguresCaptionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertFloatingObjectPicture() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertFloatingObjectPicture", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertFloatingObjectPictureDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertFloatingObjectPictureDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertFootnote() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertFootnote", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertFootnoteDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertFootnoteDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertHyperlink() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertHyperlink", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertHyperlinkDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertHyperlinkDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertHyphen() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertHyphen", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertHyphenDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertHyphenDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertLineBreak() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertLineBreak", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertLineBreakDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertLineBreakDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertMergeField() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertMergeField", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertMergeFieldDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertMergeFieldDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertMultilevelList() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertMultilevelList", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertMultilevelListDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertMultilevelListDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertNonBreakingHyphen() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertNonBreakingHyphen", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertNonBreakingHyphenDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertNonBreakingHyphenDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertNonBreakingSpace() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertNonBreakingSpace", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertNonBreakingSpaceDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertNonBreakingSpaceDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertObject() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertObject", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertObjectDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertObjectDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertOpeningDoubleQuotationMark() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertOpeningDoubleQuotationMark", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertOpeningDoubleQuotationMarkDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertOpeningDoubleQuotationMarkDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertOpeningSingleQuotationMark() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertOpeningSingleQuotationMark", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertOpeningSingleQuotationMarkDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertOpeningSingleQuotationMarkDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertPageBreak() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertPageBreak", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertPageBreak2() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertPageBreak2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertPageBreak2Description() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertPageBreak2Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertPageBreakDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertPageBreakDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertPageCountField() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertPageCountField", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertPageCountFieldDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertPageCountFieldDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertPageNumberField() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertPageNumberField", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertPageNumberFieldDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertPageNumberFieldDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertParagraph() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertParagraph", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertParagraphDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertParagraphDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertPicture() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertPicture", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertPictureDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertPictureDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertRegisteredTrademarkSymbol() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertRegisteredTrademarkSymbol", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertRegisteredTrademarkSymbolDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertRegisteredTrademarkSymbolDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSectionBreakContinuous() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSectionBreakContinuous", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSectionBreakContinuousDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSectionBreakContinuousDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSectionBreakEvenPage() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSectionBreakEvenPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSectionBreakEvenPageDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSectionBreakEvenPageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSectionBreakNextPage() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSectionBreakNextPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSectionBreakNextPageDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSectionBreakNextPageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSectionBreakOddPage() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSectionBreakOddPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSectionBreakOddPageDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSectionBreakOddPageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSimpleList() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSimpleList", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSimpleListDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSimpleListDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSymbol() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSymbol", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSymbolDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSymbolDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTab() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTab", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTabDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTabDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTable() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableCells() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableCells", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableCellsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableCellsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableColumnToTheLeft() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableColumnToTheLeft", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableColumnToTheLeftDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableColumnToTheLeftDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableColumnToTheRight() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableColumnToTheRight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableColumnToTheRightDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableColumnToTheRightDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableElement() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableElement", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableOfContents() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableOfContents", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableOfContentsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableOfContentsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableOfEquations() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableOfEquations", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableOfEquationsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableOfEquationsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableOfFigures() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableOfFigures", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableOfFiguresDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableOfFiguresDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableOfFiguresPlaceholder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableOfFiguresPlaceholder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableOfFiguresPlaceholderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableOfFiguresPlaceholderDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableOfTables() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableOfTables", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableOfTablesDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableOfTablesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableRowAbove() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableRowAbove", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableRowAboveDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableRowAboveDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableRowBelow() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableRowBelow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableRowBelowDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableRowBelowDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTablesCaption() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTablesCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTablesCaptionDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTablesCaptionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTabToParagraph() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTabToParagraph", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTabToParagraphDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTabToParagraphDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertText() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTextBox() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTextBox", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTextBoxDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTextBoxDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTextDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTextDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTrademarkSymbol() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTrademarkSymbol", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTrademarkSymbolDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTrademarkSymbolDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_Language() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Language", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_LanguageDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_LanguageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_LastDataRecord() As String
        Get
            Return ResourceManager.GetString("MenuCmd_LastDataRecord", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_LastDataRecordDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_LastDataRecordDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_LoadDocument() As String
        Get
            Return ResourceManager.GetString("MenuCmd_LoadDocument", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_LoadDocumentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_LoadDocumentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_LockField() As String
        Get
            Return ResourceManager.GetString("MenuCmd_LockField", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_LockFieldDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_LockFieldDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_LockTracking() As String
        Get
            Return ResourceManager.GetString("MenuCmd_LockTracking", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_LockTrackingDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_LockTrackingDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSaveDocumentAsCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSaveDocumentAsCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSaveDocumentAsCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSaveDocumentAsCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MakeTextLowerCase() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MakeTextLowerCase", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MakeTextLowerCaseDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MakeTextLowerCaseDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MakeTextUpperCase() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MakeTextUpperCase", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MakeTextUpperCaseDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MakeTextUpperCaseDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MergeTableCells() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MergeTableCells", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MergeTableCellsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MergeTableCellsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ModifyHyperlink() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ModifyHyperlink", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ModifyHyperlinkDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ModifyHyperlinkDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ModifyTableStyle() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ModifyTableStyle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveBackward() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveBackward", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveBackwardDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveBackwardDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveForward() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveForward", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveForwardDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveForwardDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveLineDown() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveLineDown", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveLineDownDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveLineDownDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveLineUp() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveLineUp", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveLineUpDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveLineUpDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveNextPage() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveNextPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveNextPageDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveNextPageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveNextParagraph() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveNextParagraph", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveNextParagraphDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveNextParagraphDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveNextWord() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveNextWord", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveNextWordDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveNextWordDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MovePreviousPage() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MovePreviousPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MovePreviousPageDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MovePreviousPageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MovePreviousParagraph() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MovePreviousParagraph", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MovePreviousParagraphDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MovePreviousParagraphDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MovePreviousWord() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MovePreviousWord", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MovePreviousWordDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MovePreviousWordDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveScreenDown() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveScreenDown", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveScreenDownDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveScreenDownDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveScreenUp() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveScreenUp", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveScreenUpDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveScreenUpDescription", resourceCulture)
        End Get
    End Property
End Class
