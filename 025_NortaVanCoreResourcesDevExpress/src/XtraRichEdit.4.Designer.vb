Imports System


'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
Partial Public Class XtraRichEdit
    
    Public Shared ReadOnly Property MenuCmd_MoveToBeginOfDocument() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveToBeginOfDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_MoveToBeginOfDocumentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveToBeginOfDocumentDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_MoveToEndOfDocument() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveToEndOfDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_MoveToEndOfDocumentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveToEndOfDocumentDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_MoveToEndOfLine() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveToEndOfLine", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_MoveToEndOfLineDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveToEndOfLineDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_MoveToStartOfLine() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveToStartOfLine", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_MoveToStartOfLineDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveToStartOfLineDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NewComment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NewComment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NewCommentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NewCommentDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NewEmptyDocument() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NewEmptyDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NewEmptyDocumentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NewEmptyDocumentDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NewTableStyle() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NewTableStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NextComment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NextComment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NextCommentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NextCommentDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NextDataRecord() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NextDataRecord", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NextDataRecordDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NextDataRecordDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NextEndnote() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NextEndnote", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NextEndnoteDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NextEndnoteDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NextFootnote() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NextFootnote", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NextFootnoteDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NextFootnoteDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NextRevision() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NextRevision", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NextRevisionDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NextRevisionDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_None() As String
        Get
            Return ResourceManager.GetString("MenuCmd_None", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_NoteOptions() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NoteOptions", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_OpenHyperlink() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OpenHyperlink", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_OpenHyperlinkAtCaretPosition() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OpenHyperlinkAtCaretPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_OpenHyperlinkAtCaretPositionDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OpenHyperlinkAtCaretPositionDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_OpenHyperlinkDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OpenHyperlinkDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_OvertypeText() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OvertypeText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_OvertypeTextDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_OvertypeTextDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphAlignmentCenter() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphAlignmentCenter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphAlignmentCenterDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphAlignmentCenterDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphAlignmentDistribute() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphAlignmentDistribute", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphAlignmentDistributeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphAlignmentDistributeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphAlignmentJustify() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphAlignmentJustify", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphAlignmentJustifyDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphAlignmentJustifyDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphAlignmentJustifyHigh() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphAlignmentJustifyHigh", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphAlignmentJustifyHighDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphAlignmentJustifyHighDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphAlignmentJustifyLow() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphAlignmentJustifyLow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphAlignmentJustifyLowDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphAlignmentJustifyLowDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphAlignmentJustifyMedium() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphAlignmentJustifyMedium", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphAlignmentJustifyMediumDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphAlignmentJustifyMediumDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphAlignmentLeft() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphAlignmentLeft", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphAlignmentLeftDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphAlignmentLeftDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphAlignmentRight() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphAlignmentRight", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphAlignmentRightDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphAlignmentRightDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphAlignmentThaiDistribute() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphAlignmentThaiDistribute", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphAlignmentThaiDistributeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphAlignmentThaiDistributeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphLeftToRight() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphLeftToRight", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphLeftToRightDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphLeftToRightDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphRightToLeft() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphRightToLeft", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphRightToLeftDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphRightToLeftDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphSuppressHyphenation() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphSuppressHyphenation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphSuppressHyphenationDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphSuppressHyphenationDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphSuppressLineNumbers() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphSuppressLineNumbers", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ParagraphSuppressLineNumbersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ParagraphSuppressLineNumbersDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_Paste() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Paste", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PasteDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PasteFiles() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteFiles", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PasteFilesDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteFilesDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PasteHtmlText() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteHtmlText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PasteHtmlTextDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteHtmlTextDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PasteImage() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteImage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PasteImageDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteImageDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PasteMetafileImage() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteMetafileImage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PasteMetafileImageDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteMetafileImageDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PastePlainText() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PastePlainText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PastePlainTextDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PastePlainTextDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PasteRtfText() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteRtfText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PasteRtfTextDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteRtfTextDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PasteSilverlightXamlText() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteSilverlightXamlText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PasteSilverlightXamlTextDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PasteSilverlightXamlTextDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PlaceCaretToPhysicalPoint() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PlaceCaretToPhysicalPoint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PlaceCaretToPhysicalPointDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PlaceCaretToPhysicalPointDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PreviousComment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PreviousComment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PreviousCommentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PreviousCommentDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PreviousDataRecord() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PreviousDataRecord", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PreviousDataRecordDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PreviousDataRecordDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PreviousEndnote() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PreviousEndnote", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PreviousEndnoteDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PreviousEndnoteDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PreviousFootnote() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PreviousFootnote", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PreviousFootnoteDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PreviousFootnoteDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PrevRevision() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PrevRevision", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PrevRevisionDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PrevRevisionDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_Print() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Print", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PrintDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PrintDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PrintPreview() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PrintPreview", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PrintPreviewDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PrintPreviewDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PrintView() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PrintView", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_PrintViewDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PrintViewDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ProtectDocument() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ProtectDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ProtectDocumentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ProtectDocumentDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_QuickPrint() As String
        Get
            Return ResourceManager.GetString("MenuCmd_QuickPrint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_QuickPrintDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_QuickPrintDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReadingView() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReadingView", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReadingViewDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReadingViewDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_Redo() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Redo", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RedoDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RedoDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_Reject() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Reject", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RejectAllChanges() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RejectAllChanges", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RejectAllChangesAndStopTracking() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RejectAllChangesAndStopTracking", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RejectAllChangesAndStopTrackingDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RejectAllChangesAndStopTrackingDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RejectAllChangesDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RejectAllChangesDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RejectAllChangesShown() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RejectAllChangesShown", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RejectAllChangesShownDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RejectAllChangesShownDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RejectAndMoveToNextRevision() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RejectAndMoveToNextRevision", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RejectAndMoveToNextRevisionDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RejectAndMoveToNextRevisionDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RejectCurrentRevision() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RejectCurrentRevision", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RejectCurrentRevisionDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RejectCurrentRevisionDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RejectDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RejectDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveHyperlink() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveHyperlink", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveHyperlinkDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveHyperlinkDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveSpacingAfterParagraph() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveSpacingAfterParagraph", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveSpacingAfterParagraphDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveSpacingAfterParagraphDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveSpacingBeforeParagraph() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveSpacingBeforeParagraph", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveSpacingBeforeParagraphDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveSpacingBeforeParagraphDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_Replace() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Replace", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReplaceAllBackward() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReplaceAllBackward", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReplaceAllBackwardDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReplaceAllBackwardDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReplaceAllForward() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReplaceAllForward", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReplaceAllForwardDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReplaceAllForwardDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReplaceBackward() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReplaceBackward", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReplaceBackwardDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReplaceBackwardDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReplaceDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReplaceDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReplaceForward() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReplaceForward", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReplaceForwardDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReplaceForwardDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReplaceText() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReplaceText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReplaceTextDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReplaceTextDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ResetCharacterFormatting() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ResetCharacterFormatting", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ResetCharacterFormattingDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ResetCharacterFormattingDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ResetTableCellsBorders() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ResetTableCellsBorders", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ResetTableCellsBordersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ResetTableCellsBordersDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_Reviewers() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Reviewers", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReviewersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewersDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReviewingPane() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewingPane", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReviewingPaneDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewingPaneDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SaveDocument() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SaveDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SaveDocumentAs() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SaveDocumentAs", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SaveDocumentAsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SaveDocumentAsDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SaveDocumentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SaveDocumentDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ScrollDown() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ScrollDown", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ScrollDownDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ScrollDownDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ScrollToPage() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ScrollToPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ScrollToPageDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ScrollToPageDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectAll() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectAll", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectAllDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectAllDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectBookmark() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectBookmark", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectBookmarkDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectBookmarkDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectComment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectComment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectCommentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectCommentDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectFieldNextToCaret() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectFieldNextToCaret", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectFieldNextToCaretDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectFieldNextToCaretDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectFieldPrevToCaret() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectFieldPrevToCaret", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectFieldPrevToCaretDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectFieldPrevToCaretDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectTable() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectTable", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectTableCell() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectTableCell", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectTableCellDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectTableCellDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectTableColumns() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectTableColumns", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectTableColumnsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectTableColumnsDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectTableDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectTableDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectTableElements() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectTableElements", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectTableElementsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectTableElementsDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectTableRow() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectTableRow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectTableRowDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectTableRowDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SetDoubleParagraphSpacing() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SetDoubleParagraphSpacing", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SetDoubleParagraphSpacingDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SetDoubleParagraphSpacingDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectBehindTextWrapType() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SetFloatingObjectBehindTextWrapType", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectBehindTextWrapTypeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SetFloatingObjectBehindTextWrapTypeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectBottomCenterAlignment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SetFloatingObjectBottomCenterAlignment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectBottomCenterAlignmentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SetFloatingObjectBottomCenterAlignmentDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectBottomLeftAlignment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SetFloatingObjectBottomLeftAlignment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectBottomLeftAlignmentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SetFloatingObjectBottomLeftAlignmentDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectBottomRightAlignment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SetFloatingObjectBottomRightAlignment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectBottomRightAlignmentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SetFloatingObjectBottomRightAlignmentDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectInFrontOfTextWrapType() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SetFloatingObjectInFrontOfTextWrapType", resourceCulture)
        End Get
    End Property
    
End Class
