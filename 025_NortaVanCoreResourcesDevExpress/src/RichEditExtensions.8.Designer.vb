Option Strict On
Option Explicit On

Imports System


'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
Partial Public Class RichEditExtensions
    
    Public Shared ReadOnly Property Msg_InvalidStyleName() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidStyleName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidTabStop() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidTabStop", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidValueRange() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidValueRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_IsNotValid() As String
        Get
            Return ResourceManager.GetString("Msg_IsNotValid", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_LeftRightSectionMarginsTooLarge() As String
        Get
            Return ResourceManager.GetString("Msg_LeftRightSectionMarginsTooLarge", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_Loading() As String
        Get
            Return ResourceManager.GetString("Msg_Loading", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_MagicNumberNotFound() As String
        Get
            Return ResourceManager.GetString("Msg_MagicNumberNotFound", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_MenuManagerPropertyIsNotSet() As String
        Get
            Return ResourceManager.GetString("Msg_MenuManagerPropertyIsNotSet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_MissingOperator() As String
        Get
            Return ResourceManager.GetString("Msg_MissingOperator", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_NoDefaultTabs() As String
        Get
            Return ResourceManager.GetString("Msg_NoDefaultTabs", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_NoTocEntriesFound() As String
        Get
            Return ResourceManager.GetString("Msg_NoTocEntriesFound", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_NoTrackedChanges() As String
        Get
            Return ResourceManager.GetString("Msg_NoTrackedChanges", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_NumberingListNotInListCollection() As String
        Get
            Return ResourceManager.GetString("Msg_NumberingListNotInListCollection", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_OperationIsNotValidDueDocumentState() As String
        Get
            Return ResourceManager.GetString("Msg_OperationIsNotValidDueDocumentState", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ParagraphStyleNameAlreadyExists() As String
        Get
            Return ResourceManager.GetString("Msg_ParagraphStyleNameAlreadyExists", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_PasswordNotConfirmed() As String
        Get
            Return ResourceManager.GetString("Msg_PasswordNotConfirmed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_PasswordRequiredError() As String
        Get
            Return ResourceManager.GetString("Msg_PasswordRequiredError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_PasswordTooLong() As String
        Get
            Return ResourceManager.GetString("Msg_PasswordTooLong", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_PrintingUnavailable() As String
        Get
            Return ResourceManager.GetString("Msg_PrintingUnavailable", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ReplacementsCount() As String
        Get
            Return ResourceManager.GetString("Msg_ReplacementsCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_Saving() As String
        Get
            Return ResourceManager.GetString("Msg_Saving", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_SearchComplete() As String
        Get
            Return ResourceManager.GetString("Msg_SearchComplete", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_SearchInBackwardDirectionComplete() As String
        Get
            Return ResourceManager.GetString("Msg_SearchInBackwardDirectionComplete", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_SearchInForwardDirectionComplete() As String
        Get
            Return ResourceManager.GetString("Msg_SearchInForwardDirectionComplete", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_SearchInSelectionComplete() As String
        Get
            Return ResourceManager.GetString("Msg_SearchInSelectionComplete", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_SearchItemNotFound() As String
        Get
            Return ResourceManager.GetString("Msg_SearchItemNotFound", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_SelectBookmarkError() As String
        Get
            Return ResourceManager.GetString("Msg_SelectBookmarkError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_SelectCommentError() As String
        Get
            Return ResourceManager.GetString("Msg_SelectCommentError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ShapesBelongToDifferentCanvases() As String
        Get
            Return ResourceManager.GetString("Msg_ShapesBelongToDifferentCanvases", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ShapesDoNotBelogToCanvas() As String
        Get
            Return ResourceManager.GetString("Msg_ShapesDoNotBelogToCanvas", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_SpecifiedShapeIsNotGroup() As String
        Get
            Return ResourceManager.GetString("Msg_SpecifiedShapeIsNotGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_StyleAlreadyLinked() As String
        Get
            Return ResourceManager.GetString("Msg_StyleAlreadyLinked", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_StyleNameIsEmpty() As String
        Get
            Return ResourceManager.GetString("Msg_StyleNameIsEmpty", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_SyntaxErrorInFieldPattern() As String
        Get
            Return ResourceManager.GetString("Msg_SyntaxErrorInFieldPattern", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_TableExceedsMaximumNumberOfColumns() As String
        Get
            Return ResourceManager.GetString("Msg_TableExceedsMaximumNumberOfColumns", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_TableIntegrityError() As String
        Get
            Return ResourceManager.GetString("Msg_TableIntegrityError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_TopBottomSectionMarginsTooLarge() As String
        Get
            Return ResourceManager.GetString("Msg_TopBottomSectionMarginsTooLarge", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UnexpectedEndOfFormula() As String
        Get
            Return ResourceManager.GetString("Msg_UnexpectedEndOfFormula", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UnknownSwitchArgument() As String
        Get
            Return ResourceManager.GetString("Msg_UnknownSwitchArgument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UnmatchedQuotesInFieldPattern() As String
        Get
            Return ResourceManager.GetString("Msg_UnmatchedQuotesInFieldPattern", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UnsupportedDocVersion() As String
        Get
            Return ResourceManager.GetString("Msg_UnsupportedDocVersion", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UnsupportedFormatException() As String
        Get
            Return ResourceManager.GetString("Msg_UnsupportedFormatException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseDeletedBookmarkError() As String
        Get
            Return ResourceManager.GetString("Msg_UseDeletedBookmarkError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseDeletedCommentError() As String
        Get
            Return ResourceManager.GetString("Msg_UseDeletedCommentError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseDeletedCustomMarkError() As String
        Get
            Return ResourceManager.GetString("Msg_UseDeletedCustomMarkError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseDeletedFieldError() As String
        Get
            Return ResourceManager.GetString("Msg_UseDeletedFieldError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseDeletedFormFieldError() As String
        Get
            Return ResourceManager.GetString("Msg_UseDeletedFormFieldError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseDeletedHyperlinkError() As String
        Get
            Return ResourceManager.GetString("Msg_UseDeletedHyperlinkError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseDeletedNoteError() As String
        Get
            Return ResourceManager.GetString("Msg_UseDeletedNoteError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseDeletedObjectError() As String
        Get
            Return ResourceManager.GetString("Msg_UseDeletedObjectError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseDeletedParagraphError() As String
        Get
            Return ResourceManager.GetString("Msg_UseDeletedParagraphError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseDeletedSectionError() As String
        Get
            Return ResourceManager.GetString("Msg_UseDeletedSectionError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseDeletedStyleError() As String
        Get
            Return ResourceManager.GetString("Msg_UseDeletedStyleError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseDeletedTableCellError() As String
        Get
            Return ResourceManager.GetString("Msg_UseDeletedTableCellError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseDeletedTableError() As String
        Get
            Return ResourceManager.GetString("Msg_UseDeletedTableError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseDeletedTableRowError() As String
        Get
            Return ResourceManager.GetString("Msg_UseDeletedTableRowError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UsedWrongUnit() As String
        Get
            Return ResourceManager.GetString("Msg_UsedWrongUnit", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseInvalidCharacterProperties() As String
        Get
            Return ResourceManager.GetString("Msg_UseInvalidCharacterProperties", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseInvalidCompatibilitySettings() As String
        Get
            Return ResourceManager.GetString("Msg_UseInvalidCompatibilitySettings", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseInvalidCustomProperties() As String
        Get
            Return ResourceManager.GetString("Msg_UseInvalidCustomProperties", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseInvalidDocument() As String
        Get
            Return ResourceManager.GetString("Msg_UseInvalidDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseInvalidDocumentEncryption() As String
        Get
            Return ResourceManager.GetString("Msg_UseInvalidDocumentEncryption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseInvalidDocumentProperties() As String
        Get
            Return ResourceManager.GetString("Msg_UseInvalidDocumentProperties", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseInvalidDocumentTrackChangesOptions() As String
        Get
            Return ResourceManager.GetString("Msg_UseInvalidDocumentTrackChangesOptions", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UseInvalidParagraphProperties() As String
        Get
            Return ResourceManager.GetString("Msg_UseInvalidParagraphProperties", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_VariableDeletedOrMissed() As String
        Get
            Return ResourceManager.GetString("Msg_VariableDeletedOrMissed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_WrongPasswordError() As String
        Get
            Return ResourceManager.GetString("Msg_WrongPasswordError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ZeroDivide() As String
        Get
            Return ResourceManager.GetString("Msg_ZeroDivide", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgWinOnlyLimitation() As String
        Get
            Return ResourceManager.GetString("MsgWinOnlyLimitation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property No() As String
        Get
            Return ResourceManager.GetString("No", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Page() As String
        Get
            Return ResourceManager.GetString("Page", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RtlComment() As String
        Get
            Return ResourceManager.GetString("RtlComment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SelectionCollection_AtLeastOneSelectionIsRequiredException() As String
        Get
            Return ResourceManager.GetString("SelectionCollection_AtLeastOneSelectionIsRequiredException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SelectionCollection_CannotRemoveCaretException() As String
        Get
            Return ResourceManager.GetString("SelectionCollection_CannotRemoveCaretException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SelectionCollection_CurrentSelectionAndSpecifiedSelectionIntersectException() As String
        Get
            Return ResourceManager.GetString("SelectionCollection_CurrentSelectionAndSpecifiedSelectionIntersectException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SelectionCollection_EmptyCollectionException() As String
        Get
            Return ResourceManager.GetString("SelectionCollection_EmptyCollectionException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SelectionCollection_FirstCellContinuesVerticalMergeException() As String
        Get
            Return ResourceManager.GetString("SelectionCollection_FirstCellContinuesVerticalMergeException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SelectionCollection_LastCellContinuesVerticalMergeException() As String
        Get
            Return ResourceManager.GetString("SelectionCollection_LastCellContinuesVerticalMergeException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SelectionCollection_OutOfRangeException() As String
        Get
            Return ResourceManager.GetString("SelectionCollection_OutOfRangeException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SelectionCollection_PartiallySelectedCellsException() As String
        Get
            Return ResourceManager.GetString("SelectionCollection_PartiallySelectedCellsException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SelectionCollection_RangeCannotBeEmptyException() As String
        Get
            Return ResourceManager.GetString("SelectionCollection_RangeCannotBeEmptyException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SelectionCollection_SelecitonShouldIncludeNotMoreThanOneRowException() As String
        Get
            Return ResourceManager.GetString("SelectionCollection_SelecitonShouldIncludeNotMoreThanOneRowException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SelectionCollection_SelectionCollectionEmptyException() As String
        Get
            Return ResourceManager.GetString("SelectionCollection_SelectionCollectionEmptyException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SelectionCollection_SelectionExtendsOutsideTableException() As String
        Get
            Return ResourceManager.GetString("SelectionCollection_SelectionExtendsOutsideTableException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SelectionCollection_SelectionShouldContainAtLeastOneCharacterException() As String
        Get
            Return ResourceManager.GetString("SelectionCollection_SelectionShouldContainAtLeastOneCharacterException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SelectionCollection_SpecifiedSelectionsIntersectException() As String
        Get
            Return ResourceManager.GetString("SelectionCollection_SpecifiedSelectionsIntersectException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TabForm_All() As String
        Get
            Return ResourceManager.GetString("TabForm_All", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TablePositioningForm_HorizontalPositionAlignmentCenter() As String
        Get
            Return ResourceManager.GetString("TablePositioningForm_HorizontalPositionAlignmentCenter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TablePositioningForm_HorizontalPositionAlignmentInside() As String
        Get
            Return ResourceManager.GetString("TablePositioningForm_HorizontalPositionAlignmentInside", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TablePositioningForm_HorizontalPositionAlignmentLeft() As String
        Get
            Return ResourceManager.GetString("TablePositioningForm_HorizontalPositionAlignmentLeft", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TablePositioningForm_HorizontalPositionAlignmentOutside() As String
        Get
            Return ResourceManager.GetString("TablePositioningForm_HorizontalPositionAlignmentOutside", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TablePositioningForm_HorizontalPositionAlignmentRight() As String
        Get
            Return ResourceManager.GetString("TablePositioningForm_HorizontalPositionAlignmentRight", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TablePositioningForm_HorizontalPositionTypeColumn() As String
        Get
            Return ResourceManager.GetString("TablePositioningForm_HorizontalPositionTypeColumn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TablePositioningForm_HorizontalPositionTypeMargin() As String
        Get
            Return ResourceManager.GetString("TablePositioningForm_HorizontalPositionTypeMargin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TablePositioningForm_HorizontalPositionTypePage() As String
        Get
            Return ResourceManager.GetString("TablePositioningForm_HorizontalPositionTypePage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TablePositioningForm_VerticalPositionAlignmentBottom() As String
        Get
            Return ResourceManager.GetString("TablePositioningForm_VerticalPositionAlignmentBottom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TablePositioningForm_VerticalPositionAlignmentCenter() As String
        Get
            Return ResourceManager.GetString("TablePositioningForm_VerticalPositionAlignmentCenter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TablePositioningForm_VerticalPositionAlignmentInside() As String
        Get
            Return ResourceManager.GetString("TablePositioningForm_VerticalPositionAlignmentInside", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TablePositioningForm_VerticalPositionAlignmentOutside() As String
        Get
            Return ResourceManager.GetString("TablePositioningForm_VerticalPositionAlignmentOutside", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TablePositioningForm_VerticalPositionAlignmentTop() As String
        Get
            Return ResourceManager.GetString("TablePositioningForm_VerticalPositionAlignmentTop", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TablePositioningForm_VerticalPositionTypeMargin() As String
        Get
            Return ResourceManager.GetString("TablePositioningForm_VerticalPositionTypeMargin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TablePositioningForm_VerticalPositionTypePage() As String
        Get
            Return ResourceManager.GetString("TablePositioningForm_VerticalPositionTypePage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TablePositioningForm_VerticalPositionTypeParagraph() As String
        Get
            Return ResourceManager.GetString("TablePositioningForm_VerticalPositionTypeParagraph", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TargetFrameDescription_Blank() As String
        Get
            Return ResourceManager.GetString("TargetFrameDescription_Blank", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TargetFrameDescription_Parent() As String
        Get
            Return ResourceManager.GetString("TargetFrameDescription_Parent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TargetFrameDescription_Self() As String
        Get
            Return ResourceManager.GetString("TargetFrameDescription_Self", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TargetFrameDescription_Top() As String
        Get
            Return ResourceManager.GetString("TargetFrameDescription_Top", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UnderlineNone() As String
        Get
            Return ResourceManager.GetString("UnderlineNone", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UserGroup_Administrators() As String
        Get
            Return ResourceManager.GetString("UserGroup_Administrators", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UserGroup_Contributors() As String
        Get
            Return ResourceManager.GetString("UserGroup_Contributors", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UserGroup_CurrentUser() As String
        Get
            Return ResourceManager.GetString("UserGroup_CurrentUser", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UserGroup_Editors() As String
        Get
            Return ResourceManager.GetString("UserGroup_Editors", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UserGroup_Everyone() As String
        Get
            Return ResourceManager.GetString("UserGroup_Everyone", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UserGroup_Owners() As String
        Get
            Return ResourceManager.GetString("UserGroup_Owners", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Yes() As String
        Get
            Return ResourceManager.GetString("Yes", resourceCulture)
        End Get
    End Property
End Class
