' Exposes localized menu-command texts as shared, read-only string properties. Each property hands
' a fixed key to ResourceManager.GetString together with resourceCulture and returns whatever
' string the lookup yields. Nothing is stored here: every read performs a fresh lookup, so a
' change to resourceCulture affects the next read of any property. Most commands come as a pair: a
' short text under a key, and a second text under the same key with Description appended, each
' fetched by its own call. The keys are listed in case-insensitive alphabetical order, which is
' why a Description entry does not always sit next to its partner.
Partial Public Class XtraRichEdit

    ''' <summary>
    ''' Shared, so callers read it on the type without creating an instance. With no setter, the
    ''' returned text changes only through the resource data or the culture passed to the lookup,
    ''' never by assignment.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ChangeParagraphBackColor() As String
        Get
            ' The string literal, not the property name, is the lookup key, and the two match
            ' exactly here. A misspelled key that matches no resource still compiles, and a
            ' standard ResourceManager then returns Nothing instead of throwing, so the mistake
            ' only shows as a missing caption at run time.
            Return ResourceManager.GetString("MenuCmd_ChangeParagraphBackColor", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Companion of MenuCmd_ChangeParagraphBackColor: its key is that key with Description
    ''' appended. The two are fetched by separate calls, so the resources can hold one text without
    ''' the other and each property still works on its own.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ChangeParagraphBackColorDescription() As String
        Get
            ' resourceCulture is passed on every call rather than captured once, so a read made
            ' after the culture changes returns the text for the new culture. When GetString
            ' receives a null culture, the standard resource manager uses the current UI culture
            ' instead.
            Return ResourceManager.GetString("MenuCmd_ChangeParagraphBackColorDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Each getter builds no text itself. It returns the resource value unchanged, so any
    ''' formatting placeholders or accelerator marks stored in the resources reach the caller as
    ''' they are.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ChangeParagraphFirstLineIndent() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeParagraphFirstLineIndent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeParagraphFirstLineIndentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeParagraphFirstLineIndentDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' FirstLineIndent and LeftIndent are separate keys with separate Description keys. Changing
    ''' the text for one indent command leaves the other untouched, because nothing in this class
    ''' derives one string from another.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ChangeParagraphLeftIndent() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeParagraphLeftIndent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeParagraphLeftIndentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeParagraphLeftIndentDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The lookup follows the resource manager's culture fallback. If resourceCulture is a regional
    ''' culture with no entry for this key, the neutral parent culture and then the default
    ''' resources are tried before Nothing is returned.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ChangeParagraphLineSpacing() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeParagraphLineSpacing", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeParagraphLineSpacingDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeParagraphLineSpacingDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' MenuCmd_ChangeParagraphStyle is a different key from MenuCmd_ChangeStyle further down.
    ''' Reading the wrong one yields the other command's text without any error, so callers must
    ''' pick the property by exact name.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ChangeParagraphStyle() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeParagraphStyle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeParagraphStyleDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeParagraphStyleDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The section-level entries begin here. ChangeSectionLineNumbering, ChangeSectionPageMargins,
    ''' ChangeSectionPageOrientation and ChangeSectionPagePaperKind form four key pairs, each short
    ''' key followed directly by its Description key.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ChangeSectionLineNumbering() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeSectionLineNumbering", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeSectionLineNumberingDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeSectionLineNumberingDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeSectionPageMargins() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeSectionPageMargins", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeSectionPageMarginsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeSectionPageMarginsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeSectionPageOrientation() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeSectionPageOrientation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeSectionPageOrientationDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeSectionPageOrientationDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The PaperKind key is a plain string like the others. Nothing here converts it to a paper
    ''' size or validates it, so whatever the resource holds for the chosen culture is returned as
    ''' is.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ChangeSectionPagePaperKind() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeSectionPagePaperKind", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeSectionPagePaperKindDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeSectionPagePaperKindDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' MenuCmd_ChangeStyle sorts after every ChangeSection key because "changest" follows
    ''' "changese". That placement comes from the alphabetical listing only and has no effect on how
    ''' the lookup behaves.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ChangeStyle() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeStyle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeStyleDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeStyleDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Table-related pairs start with ChangeTableBorders. Like every pair in this class, the short
    ''' key and the Description key must both exist in a culture's resources for both properties to
    ''' return text in that culture.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ChangeTableBorders() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeTableBorders", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeTableBordersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeTableBordersDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The Placeholder key is distinct from the ChangeTableCellsContentAlignment key two pairs
    ''' below. Each has its own Description key, so a translation has to supply all four strings for
    ''' both commands to show localized text.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ChangeTableCellAlignmentPlaceholder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeTableCellAlignmentPlaceholder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeTableCellAlignmentPlaceholderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeTableCellAlignmentPlaceholderDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' This entry shows the case-insensitive ordering. ChangeTableCellAlignmentPlaceholder,
    ''' ChangeTableCellsContentAlignment and ChangeTableCellShading appear in that order because
    ''' "cellsc" sorts before "cellsh" once case is ignored, although a plain ordinal sort would put
    ''' uppercase S ahead of lowercase s.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ChangeTableCellsContentAlignment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeTableCellsContentAlignment", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeTableCellsContentAlignmentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeTableCellsContentAlignmentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeTableCellShading() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeTableCellShading", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeTableCellShadingDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeTableCellShadingDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The text-case entry returns only the caption for the command. No casing is applied to the
    ''' returned string, so its capitalization is exactly what the culture's resource holds.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ChangeTextCase() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeTextCase", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ChangeTextCaseDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeTextCaseDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Spelling, formatting and undo pairs follow in sequence. Each getter is independent, so
    ''' reading MenuCmd_CheckSpelling never triggers a lookup of its Description key or of any
    ''' neighbouring key.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_CheckSpelling() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CheckSpelling", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_CheckSpellingDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CheckSpellingDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ClearFormatting() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ClearFormatting", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ClearFormattingDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ClearFormattingDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' ClearUndo and ClearFormatting share the Clear prefix but are compared as whole strings. A
    ''' resource stored under one key is never returned for the other.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ClearUndo() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ClearUndo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ClearUndoDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ClearUndoDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ClosePageHeaderFooter() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ClosePageHeaderFooter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ClosePageHeaderFooterDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ClosePageHeaderFooterDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' No caching happens in this getter: two reads in a row make two GetString calls. Any reuse of
    ''' loaded resource data is left to the resource manager itself.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_CollapseOrExpandFormulaBar() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CollapseOrExpandFormulaBar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_CollapseOrExpandFormulaBarDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CollapseOrExpandFormulaBarDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The short key MenuCmd_Comment is also a prefix of MenuCmd_CommentDescription. Lookups match
    ''' whole keys, so the two texts never interfere with each other.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_Comment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Comment", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_CommentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CommentDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' This Description key has the stem ConvertNotes, while the two entries after it use
    ''' ConvertToEndnote and ConvertToFootnote. Neither of those two has a Description key listed
    ''' next to it, so the three texts are read under three unrelated keys.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ConvertNotesDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConvertNotesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConvertToEndnote() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConvertToEndnote", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ConvertToFootnote() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConvertToFootnote", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Clipboard-related captions start here with CopySelection. As elsewhere, the property only
    ''' supplies text, and its value depends solely on the key string and resourceCulture at the
    ''' moment of the read.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_CopySelection() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CopySelection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_CopySelectionDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CopySelectionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_CreateBookmark() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CreateBookmark", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_CreateBookmarkDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CreateBookmarkDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' CreateBookmark, CreateField and CreateHyperlink are three pairs that differ only in the last
    ''' word of the key. Copying one getter to add a new command requires changing the key literal
    ''' as well as the property name.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_CreateField() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CreateField", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_CreateFieldDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CreateFieldDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_CreateHyperlink() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CreateHyperlink", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_CreateHyperlinkDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CreateHyperlinkDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_CutSelection() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CutSelection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_CutSelectionDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CutSelectionDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' DecreaseFontSize and DecrementFontSize are different keys that differ by a single word.
    ''' Their order follows from "decrea" sorting before "decrem". Reading one in place of the other
    ''' returns a valid but different caption.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_DecreaseFontSize() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DecreaseFontSize", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DecreaseFontSizeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DecreaseFontSizeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DecrementFontSize() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DecrementFontSize", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DecrementFontSizeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DecrementFontSizeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DecrementIndent() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DecrementIndent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DecrementIndentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DecrementIndentDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The numeration and outline-level entries continue the Decrement group. Each short key is
    ''' followed directly by its Description key, because no other key starts with the same stem
    ''' plus a letter that sorts before "d".
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_DecrementNumerationFromParagraph() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DecrementNumerationFromParagraph", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DecrementNumerationFromParagraphDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DecrementNumerationFromParagraphDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DecrementParagraphLeftIndent() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DecrementParagraphLeftIndent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DecrementParagraphLeftIndentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DecrementParagraphLeftIndentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DecrementParagraphOutlineLevel() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DecrementParagraphOutlineLevel", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DecrementParagraphOutlineLevelDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DecrementParagraphOutlineLevelDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' MenuCmd_Delete's Description key does not follow it directly. DeleteAllComments, DeleteBack,
    ''' DeleteBookmark, DeleteComment and DeleteCore entries sort between them, and
    ''' MenuCmd_DeleteDescription appears only after DeleteCoreDescription, since "deletecored"
    ''' sorts before "deleted".
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_Delete() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Delete", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteAllComments() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteAllComments", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteAllCommentsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteAllCommentsDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' DeleteAllCommentsShown extends the DeleteAllComments key, yet it is a separate resource. A
    ''' culture may define the shorter key without the longer one, and then only this property
    ''' returns Nothing.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_DeleteAllCommentsShown() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteAllCommentsShown", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteAllCommentsShownDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteAllCommentsShownDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteBack() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteBack", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The Core suffix is just part of the key string. It is not interpreted here, and this entry
    ''' is looked up independently of MenuCmd_DeleteBack.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_DeleteBackCore() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteBackCore", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteBackCoreDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteBackCoreDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Ordering trace: DeleteBack, DeleteBackCore, DeleteBackCoreDescription, then
    ''' DeleteBackDescription. Comparing "deletebackc" with "deletebackd" places both Core keys
    ''' ahead of this one.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_DeleteBackDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteBackDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteBookmark() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteBookmark", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteBookmarkDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteBookmarkDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteComment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteComment", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteCommentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteCommentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteCore() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteCore", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteCoreDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteCoreDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteNumerationFromParagraph() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteNumerationFromParagraph", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteNumerationFromParagraphDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteNumerationFromParagraphDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' DeleteOneComment is a separate pair from DeleteComment above and DeleteAllComments before
    ''' it. Three near-identical keys each map to their own resource text.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_DeleteOneComment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteOneComment", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteOneCommentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteOneCommentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteRepeatedWord() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteRepeatedWord", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteRepeatedWordDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteRepeatedWordDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteTable() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteTable", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' DeleteTableCells is followed by its Description key and then by DeleteTableCellsMenuItem,
    ''' because "deletetablecellsd" sorts before "deletetablecellsm".
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_DeleteTableCells() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteTableCells", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteTableCellsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteTableCellsDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' DeleteTableCellsMenuItem has no Description key listed after it. It is a third key on the
    ''' DeleteTableCells stem and is read on its own.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_DeleteTableCellsMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteTableCellsMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteTableColumns() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteTableColumns", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteTableColumnsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteTableColumnsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteTableDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteTableDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteTableElements() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteTableElements", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteTableElementsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteTableElementsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteTableRows() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteTableRows", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteTableRowsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteTableRowsDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' DeleteTableStyle appears without a DeleteTableStyleDescription entry beside it. Code that
    ''' forms a Description property name by appending the suffix would not find a partner here.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_DeleteTableStyle() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteTableStyle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteWord() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteWord", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteWordBack() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteWordBack", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteWordBackCore() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteWordBackCore", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteWordBackCoreDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteWordBackCoreDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteWordBackDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteWordBackDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteWordCore() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteWordCore", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteWordCoreDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteWordCoreDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The DeleteWord short text sits seven properties above, with six entries in between. The
    ''' DeleteWordBack and DeleteWordCore keys come first because "deletewordb" and "deletewordc"
    ''' both sort before "deleteworddescription".
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_DeleteWordDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteWordDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeselectAll() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeselectAll", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeselectAllDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeselectAllDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The view caption is read fresh on each access like every other entry. Switching
    ''' resourceCulture before a menu is rebuilt is enough to change this text.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_DraftView() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DraftView", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DraftViewDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DraftViewDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditHyperlink() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditHyperlink", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditHyperlinkDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditHyperlinkDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The footer and header edit pairs are separate keys. Placing EditPageFooter before
    ''' EditPageHeader follows only from "f" sorting before "h".
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_EditPageFooter() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditPageFooter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditPageFooterDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditPageFooterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditPageHeader() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditPageHeader", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EditPageHeaderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditPageHeaderDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' EditTOC is listed without a Description key, so only a short caption is available for it
    ''' among these properties.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_EditTOC() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EditTOC", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EncryptDocument() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EncryptDocument", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EncryptDocumentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EncryptDocumentDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The two EnsureCaretVisible pairs differ only by the Horizontally or Vertically ending. Keys
    ''' are compared whole, so the shared prefix gives no fallback from one to the other.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_EnsureCaretVisibleHorizontally() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EnsureCaretVisibleHorizontally", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EnsureCaretVisibleHorizontallyDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EnsureCaretVisibleHorizontallyDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EnsureCaretVisibleVertically() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EnsureCaretVisibleVertically", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EnsureCaretVisibleVerticallyDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EnsureCaretVisibleVerticallyDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The key-press command caption is looked up with the same call shape as every menu entry. A
    ''' missing translation falls back through parent cultures before yielding Nothing.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_EnterKey() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EnterKey", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_EnterKeyDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_EnterKeyDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' MenuCmd_Find's Description key appears after both FindAndSelect pairs, because "findand"
    ''' sorts before "finddescription". FindDescription is the fifth entry after this one.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_Find() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Find", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FindAndSelectBackward() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FindAndSelectBackward", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FindAndSelectBackwardDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FindAndSelectBackwardDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FindAndSelectForward() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FindAndSelectForward", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FindAndSelectForwardDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FindAndSelectForwardDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FindDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FindDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' FindNext and FindPrev are sibling pairs. Each short key is followed directly by its
    ''' Description key, and neither lookup depends on the Find entry above.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_FindNext() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FindNext", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FindNextDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FindNextDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FindPrev() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FindPrev", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FindPrevDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FindPrevDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The data-record caption is an ordinary resource string. This getter returns it without
    ''' reference to any data source or record position.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_FirstDataRecord() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FirstDataRecord", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FirstDataRecordDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FirstDataRecordDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The three Fit pairs, Height, ToPage and Width, follow "fith" &lt; "fitt" &lt; "fitw". Each
    ''' pair is read independently through the same lookup pattern.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_FitHeight() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FitHeight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FitHeightDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FitHeightDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FitToPage() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FitToPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FitToPageDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FitToPageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FitWidth() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FitWidth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FitWidthDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FitWidthDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FloatingObjectBringForward() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectBringForward", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FloatingObjectBringForwardDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectBringForwardDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The Placeholder key is distinct from FloatingObjectBringForward just above. Both pairs must
    ''' be present in a culture for each property to return localized text.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_FloatingObjectBringForwardPlaceholder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectBringForwardPlaceholder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FloatingObjectBringForwardPlaceholderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectBringForwardPlaceholderDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FloatingObjectBringInFrontOfText() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectBringInFrontOfText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FloatingObjectBringInFrontOfTextDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectBringInFrontOfTextDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FloatingObjectBringToFront() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectBringToFront", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FloatingObjectBringToFrontDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectBringToFrontDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The send-side floating-object entries mirror the bring-side ones: SendBackward, its
    ''' Placeholder variant, SendBehindText and SendToBack. Each short key is followed by its own
    ''' Description key.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_FloatingObjectSendBackward() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectSendBackward", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FloatingObjectSendBackwardDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectSendBackwardDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FloatingObjectSendBackwardPlaceholder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectSendBackwardPlaceholder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FloatingObjectSendBackwardPlaceholderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectSendBackwardPlaceholderDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FloatingObjectSendBehindText() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectSendBehindText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FloatingObjectSendBehindTextDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectSendBehindTextDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FloatingObjectSendToBack() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectSendToBack", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FloatingObjectSendToBackDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FloatingObjectSendToBackDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Subscript and Superscript pairs sort after every FloatingObject key because "fo" follows
    ''' "fl". Each text comes from its own key.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_FontSubscript() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FontSubscript", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FontSubscriptDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FontSubscriptDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FontSuperscript() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FontSuperscript", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FontSuperscriptDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FontSuperscriptDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' GoToNextHeaderFooter and GoToPreviousHeaderFooter are separated by the GoToPage entries,
    ''' since "gotonext" sorts before "gotopage" and "gotopage" before "gotoprevious".
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_GoToNextHeaderFooter() As String
        Get
            Return ResourceManager.GetString("MenuCmd_GoToNextHeaderFooter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_GoToNextHeaderFooterDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_GoToNextHeaderFooterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_GoToPage() As String
        Get
            Return ResourceManager.GetString("MenuCmd_GoToPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_GoToPageDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_GoToPageDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' GoToPageFooter and GoToPageHeader both extend the GoToPage key, yet each is a separate
    ''' resource. A culture may define GoToPage without them, and only the missing keys then return
    ''' Nothing.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_GoToPageFooter() As String
        Get
            Return ResourceManager.GetString("MenuCmd_GoToPageFooter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_GoToPageFooterDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_GoToPageFooterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_GoToPageHeader() As String
        Get
            Return ResourceManager.GetString("MenuCmd_GoToPageHeader", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_GoToPageHeaderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_GoToPageHeaderDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_GoToPreviousHeaderFooter() As String
        Get
            Return ResourceManager.GetString("MenuCmd_GoToPreviousHeaderFooter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_GoToPreviousHeaderFooterDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_GoToPreviousHeaderFooterDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' MenuCmd_HighlightText is read like every entry here: the fixed key and the current
    ''' resourceCulture go to GetString. The result is whatever text the fallback chain finds, or
    ''' Nothing if no level defines the key.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_HighlightText() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HighlightText", resourceCulture)
        End Get
    End Property
End Class
