' Supplies localized text as shared read-only properties, each a one-line getter that passes its
' own name, as a literal key, to ResourceManager.GetString along with the class-wide
' resourceCulture. Nothing is cached, so every read does a fresh lookup and sees the current
' culture and resource set. Most menu entries come in pairs: a base key, then the same key with
' "Description" appended. Single Msg_ message keys follow them. Entries run in alphabetical order
' of key, which keeps each pair together, and under Option Strict On the String from GetString
' matches each property's type with no conversion.
Option Strict On
Option Explicit On


Partial Public Class XtraRichEdit
    
    ''' <summary>
    ''' The key is the full literal "MenuCmd_ToggleAuthorVisibilityDescription" and nothing is
    ''' appended at run time, so a Description string is its own resource entry and is never built
    ''' from a base key.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleAuthorVisibilityDescription() As String
        Get
            ' GetString tries resourceCulture first, then each parent culture, then the neutral
            ' resources; if resourceCulture is Nothing it uses the current thread's
            ' CurrentUICulture. For a culture of de-AT the search goes de-AT, then de, then
            ' neutral.
            Return ResourceManager.GetString("MenuCmd_ToggleAuthorVisibilityDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Base half of a pair whose Description half follows. Both keys share the prefix
    ''' "MenuCmd_ToggleBandedColumn", so renaming one literal without the other splits the pair.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleBandedColumn() As String
        Get
            ' The key must match the resource name exactly, including case, because the lookup is
            ' case-sensitive by default. A key found in no culture yields Nothing rather than an
            ' exception.
            Return ResourceManager.GetString("MenuCmd_ToggleBandedColumn", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' An absent entry returns Nothing, not an empty string. Joining the result with &amp; just
    ''' gives back the other operand, while calling a member such as Length on it throws
    ''' NullReferenceException.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleBandedColumnDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleBandedColumnDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' This key says "Rows" where the previous pair says "Column". The literal must follow the
    ''' resource name exactly, whatever its grammar, or the lookup returns Nothing.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleBandedRows() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleBandedRows", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Property name and key are the same string, so a text search for either one finds both the
    ''' accessor and the key it reads.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleBandedRowsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleBandedRowsDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Shared, so callers read XtraRichEdit.MenuCmd_ToggleDifferentFirstPage without an instance.
    ''' The result depends only on resourceCulture and the resource set, not on any object state.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleDifferentFirstPage() As String
        Get
            ' If the entry stored under this key is not a string, GetString throws
            ' InvalidOperationException instead of converting it, so the resource must stay as
            ' text.
            Return ResourceManager.GetString("MenuCmd_ToggleDifferentFirstPage", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' ReadOnly with only a Get block. Changing the shown text means editing the resource entry for
    ''' each culture, not this code.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleDifferentFirstPageDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleDifferentFirstPageDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Example of the key rule: this getter looks up exactly
    ''' "MenuCmd_ToggleDifferentOddAndEvenPages", with no prefix or culture suffix added.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleDifferentOddAndEvenPages() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleDifferentOddAndEvenPages", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' The Description key keeps its base key unchanged and adds the eleven characters of
    ''' "Description". That suffix is the only link between the two properties.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleDifferentOddAndEvenPagesDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleDifferentOddAndEvenPagesDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' With no caching, two reads in a row do two lookups. Code that needs the text repeatedly,
    ''' such as in a loop, can hold it in a local once.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleFieldCodes() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFieldCodes", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' resourceCulture is read at each call rather than captured, so assigning a new culture
    ''' between two reads of this property can return two different strings.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleFieldCodesDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFieldCodesDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' The property's String type matches what GetString returns. Changing that type would fail to
    ''' compile under Option Strict On rather than convert silently.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleFieldLocked() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFieldLocked", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' A culture that lacks this entry falls back to its parent or the neutral text. The getter
    ''' still returns a string rather than Nothing, provided the neutral resources hold the key.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleFieldLockedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFieldLockedDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "ToggleFieldLocked" comes before "ToggleFirstColumn" in key order because "Fie" sorts before
    ''' "Fir".
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleFirstColumn() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFirstColumn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleFirstColumnDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFirstColumnDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "ToggleFirstRow" stays before "ToggleFontBold" because "Fi" sorts before "Fo". A new key
    ''' goes in by the same comparison so that pairs stay adjacent.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleFirstRow() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFirstRow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleFirstRowDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFirstRowDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Font entries run from here in order Bold, DoubleStrikeout, DoubleUnderline, Italic,
    ''' Strikeout, Underline, each followed by its Description entry.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleFontBold() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontBold", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleFontBoldDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontBoldDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' If no resources for the neutral culture can be found at all, GetString throws
    ''' MissingManifestResourceException rather than returning Nothing, so that failure shows at the
    ''' first read of any entry.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleFontDoubleStrikeout() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontDoubleStrikeout", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleFontDoubleStrikeoutDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontDoubleStrikeoutDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "DoubleUnderline" follows "DoubleStrikeout" because 'S' comes before 'U'. "Italic" then
    ''' follows both because 'D' comes before 'I'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleFontDoubleUnderline() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontDoubleUnderline", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleFontDoubleUnderlineDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontDoubleUnderlineDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleFontItalic() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontItalic", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleFontItalicDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontItalicDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "Strikeout" sorts after "Italic" and before "Underline", so the single and double strikeout
    ''' entries sit apart in this list.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleFontStrikeout() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontStrikeout", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleFontStrikeoutDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontStrikeoutDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleFontUnderline() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontUnderline", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleFontUnderlineDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleFontUnderlineDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' One of the longer keys. Its Description entry repeats the whole literal plus the suffix, so
    ''' a typo in either copy breaks only that one lookup.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleHeaderFooterLinkToPrevious() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleHeaderFooterLinkToPrevious", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleHeaderFooterLinkToPreviousDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleHeaderFooterLinkToPreviousDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "ToggleHiddenText" follows "ToggleHeaderFooterLinkToPrevious" because "He" sorts before
    ''' "Hi".
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleHiddenText() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleHiddenText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleHiddenTextDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleHiddenTextDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' The last-column and last-row pairs have the same key shape as the first-column and first-row
    ''' pairs above, with "First" replaced by "Last".
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleLastColumn() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleLastColumn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleLastColumnDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleLastColumnDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleLastRow() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleLastRow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleLastRowDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleLastRowDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "ToggleOvertype" follows "ToggleLastRow" because 'L' sorts before 'O'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleOvertype() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleOvertype", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleOvertypeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleOvertypeDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' The ruler entries are split by the grid-line pair: "ShowHorizontalRuler", then
    ''' "ShowTableGridLines", then "ShowVerticalRuler", since H, T and V sort in that order.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleShowHorizontalRuler() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleShowHorizontalRuler", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleShowHorizontalRulerDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleShowHorizontalRulerDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleShowTableGridLines() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleShowTableGridLines", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleShowTableGridLinesDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleShowTableGridLinesDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleShowVerticalRuler() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleShowVerticalRuler", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleShowVerticalRulerDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleShowVerticalRulerDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "ToggleSpellCheckAsYouType" follows the Show entries because "Sh" sorts before "Sp".
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleSpellCheckAsYouType() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleSpellCheckAsYouType", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleSpellCheckAsYouTypeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleSpellCheckAsYouTypeDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' The three auto-fit pairs, Contents, Placeholder and Window, sort before the cell entries
    ''' because "TableA" comes before "TableC".
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleTableAutoFitContents() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableAutoFitContents", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableAutoFitContentsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableAutoFitContentsDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableAutoFitPlaceholder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableAutoFitPlaceholder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableAutoFitPlaceholderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableAutoFitPlaceholderDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableAutoFitWindow() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableAutoFitWindow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableAutoFitWindowDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableAutoFitWindowDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Cell border and alignment entries start here. Each key is "MenuCmd_ToggleTableCells" plus a
    ''' position, for example "Bottom" plus "Border" gives "MenuCmd_ToggleTableCellsBottomBorder".
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsAllBorders() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsAllBorders", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsAllBordersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsAllBordersDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsBottomBorder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsBottomBorder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsBottomBorderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsBottomBorderDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Alignment keys join a vertical and a horizontal position, as in Bottom plus Center. Key
    ''' order spreads the nine Top, Middle and Bottom combinations among the nine border entries
    ''' instead of grouping them.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsBottomCenterAlignment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsBottomCenterAlignment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsBottomCenterAlignmentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsBottomCenterAlignmentDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsBottomLeftAlignment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsBottomLeftAlignment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsBottomLeftAlignmentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsBottomLeftAlignmentDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsBottomRightAlignment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsBottomRightAlignment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsBottomRightAlignmentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsBottomRightAlignmentDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Three inside-border keys appear: "InsideBorder", "InsideHorizontalBorder" and
    ''' "InsideVerticalBorder". Each is its own entry, and none is derived from another.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsInsideBorder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsInsideBorder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsInsideBorderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsInsideBorderDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsInsideHorizontalBorder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsInsideHorizontalBorder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsInsideHorizontalBorderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsInsideHorizontalBorderDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsInsideVerticalBorder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsInsideVerticalBorder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsInsideVerticalBorderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsInsideVerticalBorderDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "LeftBorder" sorts after the Inside keys and before the Middle alignment keys, because I, L
    ''' and M come in that order.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsLeftBorder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsLeftBorder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsLeftBorderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsLeftBorderDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsMiddleCenterAlignment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsMiddleCenterAlignment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsMiddleCenterAlignmentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsMiddleCenterAlignmentDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsMiddleLeftAlignment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsMiddleLeftAlignment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsMiddleLeftAlignmentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsMiddleLeftAlignmentDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsMiddleRightAlignment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsMiddleRightAlignment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsMiddleRightAlignmentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsMiddleRightAlignmentDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "OutsideBorder" falls between "MiddleRight" and "RightBorder" because 'M' precedes 'O' and
    ''' 'O' precedes 'R'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsOutsideBorder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsOutsideBorder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsOutsideBorderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsOutsideBorderDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsRightBorder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsRightBorder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsRightBorderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsRightBorderDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsTopBorder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsTopBorder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsTopBorderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsTopBorderDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' The Top alignment keys follow "TopBorder" because "TopB" sorts before "TopC", "TopL" and
    ''' "TopR".
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsTopCenterAlignment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsTopCenterAlignment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsTopCenterAlignmentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsTopCenterAlignmentDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsTopLeftAlignment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsTopLeftAlignment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsTopLeftAlignmentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsTopLeftAlignmentDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsTopRightAlignment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsTopRightAlignment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableCellsTopRightAlignmentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableCellsTopRightAlignmentDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "ToggleTableFixedColumnWidth" follows every "ToggleTableCells" key because "TableC" sorts
    ''' before "TableF".
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleTableFixedColumnWidth() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableFixedColumnWidth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTableFixedColumnWidthDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTableFixedColumnWidthDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "ToggleTextCase" follows the table keys because "Ta" sorts before "Te".
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleTextCase() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTextCase", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleTextCaseDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleTextCaseDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleViewMergedData() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleViewMergedData", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleViewMergedDataDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleViewMergedDataDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "ToggleWhitespace" is the last Toggle key; "ToggleViewMergedData" precedes it because 'V'
    ''' comes before 'W'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleWhitespace() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleWhitespace", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleWhitespaceDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleWhitespaceDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "MenuCmd_TrackChanges" comes after every "MenuCmd_Toggle" key since "To" sorts before "Tr".
    ''' It lacks the Toggle prefix, so a search for Toggle keys will miss it.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_TrackChanges() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TrackChanges", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TrackChangesDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TrackChangesDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' The undo pair starts the 'U' keys, and "Undo" precedes "UnlockField" because 'd' sorts
    ''' before 'l'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_Undo() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Undo", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_UndoDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UndoDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_UnlockField() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UnlockField", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_UnlockFieldDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UnlockFieldDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "UnprotectDocument" follows "UnlockField" because "Unl" sorts before "Unp".
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_UnprotectDocument() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UnprotectDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_UnprotectDocumentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UnprotectDocumentDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Both singular and plural field entries exist. "MenuCmd_UpdateFieldDescription" sorts before
    ''' "MenuCmd_UpdateFields" because uppercase 'D' (code 68) precedes lowercase 's' (code 115) in
    ''' ordinal comparison.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_UpdateField() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UpdateField", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_UpdateFieldDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UpdateFieldDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Reading "MenuCmd_UpdateFields" never returns the "MenuCmd_UpdateField" text, because the
    ''' lookup matches whole names only.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_UpdateFields() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UpdateFields", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_UpdateFieldsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UpdateFieldsDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' The table-of-contents and table-of-figures pairs differ only after "UpdateTableOf", and
    ''' "Contents" sorts before "Figures".
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_UpdateTableOfContents() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UpdateTableOfContents", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_UpdateTableOfContentsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UpdateTableOfContentsDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_UpdateTableOfFigures() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UpdateTableOfFigures", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_UpdateTableOfFiguresDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UpdateTableOfFiguresDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Three zoom pairs close the menu entries. "ZoomDescription" lands between "Zoom" and "ZoomIn"
    ''' because 'D' precedes 'I'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_Zoom() As String
        Get
            Return ResourceManager.GetString("MenuCmd_Zoom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ZoomDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ZoomDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ZoomIn() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ZoomIn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ZoomInDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ZoomInDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "ZoomOut" follows "ZoomInDescription" because 'I' precedes 'O'. This is the last menu key
    ''' before the message keys.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ZoomOut() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ZoomOut", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ZoomOutDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ZoomOutDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Message entries begin here. They use the Msg_ prefix and, unlike most menu entries, are
    ''' single keys with no Description partner.
    ''' </summary>
    Public Shared ReadOnly Property Msg_BookmarkCreationFailing() As String
        Get
            Return ResourceManager.GetString("Msg_BookmarkCreationFailing", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotGroupInlineShapes() As String
        Get
            Return ResourceManager.GetString("Msg_CannotGroupInlineShapes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotGroupShapesLocatedInDifferentSubdocuments() As String
        Get
            Return ResourceManager.GetString("Msg_CannotGroupShapesLocatedInDifferentSubdocuments", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "Cant" keys follow "Cannot" keys because "Cann" sorts before "Cant". Both spellings occur,
    ''' so the exact literal matters when adding or finding one.
    ''' </summary>
    Public Shared ReadOnly Property Msg_CantDeleteDefaultStyle() As String
        Get
            Return ResourceManager.GetString("Msg_CantDeleteDefaultStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CantPasteFormField() As String
        Get
            Return ResourceManager.GetString("Msg_CantPasteFormField", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CantResetDefaultProperties() As String
        Get
            Return ResourceManager.GetString("Msg_CantResetDefaultProperties", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "ClickToComment" precedes "ClickToFollowHyperlink" because 'C' sorts before 'F'. Both follow
    ''' the "Cant" keys since "Ca" sorts before "Cl".
    ''' </summary>
    Public Shared ReadOnly Property Msg_ClickToComment() As String
        Get
            Return ResourceManager.GetString("Msg_ClickToComment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ClickToFollowHyperlink() As String
        Get
            Return ResourceManager.GetString("Msg_ClickToFollowHyperlink", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Three related keys differ only in their endings, "FromBeginningQuestion", "FromEndQuestion"
    ''' and "InRemainderQuestion". Each is read on its own, with no shared text.
    ''' </summary>
    Public Shared ReadOnly Property Msg_ContinueSearchFromBeginningQuestion() As String
        Get
            Return ResourceManager.GetString("Msg_ContinueSearchFromBeginningQuestion", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ContinueSearchFromEndQuestion() As String
        Get
            Return ResourceManager.GetString("Msg_ContinueSearchFromEndQuestion", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ContinueSearchInRemainderQuestion() As String
        Get
            Return ResourceManager.GetString("Msg_ContinueSearchInRemainderQuestion", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "CreateHyperlinkError" follows the ContinueSearch keys because "Con" sorts before "Cre".
    ''' </summary>
    Public Shared ReadOnly Property Msg_CreateHyperlinkError() As String
        Get
            Return ResourceManager.GetString("Msg_CreateHyperlinkError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DeleteTableStyleQuestion() As String
        Get
            Return ResourceManager.GetString("Msg_DeleteTableStyleQuestion", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DocumentPositionDoesntMatchDocument() As String
        Get
            Return ResourceManager.GetString("Msg_DocumentPositionDoesntMatchDocument", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Two keys share the "DocumentProtectionInvalidPassword" prefix. The longer one adds
    ''' "Confirmation" and is a separate entry.
    ''' </summary>
    Public Shared ReadOnly Property Msg_DocumentProtectionInvalidPassword() As String
        Get
            Return ResourceManager.GetString("Msg_DocumentProtectionInvalidPassword", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_DocumentProtectionInvalidPasswordConfirmation() As String
        Get
            Return ResourceManager.GetString("Msg_DocumentProtectionInvalidPasswordConfirmation", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "DuplicateBookmark" follows the document keys because "Do" sorts before "Du".
    ''' </summary>
    Public Shared ReadOnly Property Msg_DuplicateBookmark() As String
        Get
            Return ResourceManager.GetString("Msg_DuplicateBookmark", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "Msg_EncryptedFile" and "Msg_EncryptedFileIntegrityCheckFailed" are separate entries, and
    ''' the second is also separate from "Msg_IntegrityCheckFailedError" further down.
    ''' </summary>
    Public Shared ReadOnly Property Msg_EncryptedFile() As String
        Get
            Return ResourceManager.GetString("Msg_EncryptedFile", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_EncryptedFileIntegrityCheckFailed() As String
        Get
            Return ResourceManager.GetString("Msg_EncryptedFileIntegrityCheckFailed", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "ErrorInvalidCustomPropertyValue" follows the Encrypted keys because "En" sorts before "Er".
    ''' </summary>
    Public Shared ReadOnly Property Msg_ErrorInvalidCustomPropertyValue() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorInvalidCustomPropertyValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorLinkDeletedStyle() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorLinkDeletedStyle", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "GroupCannotContainCanvas" is not next to the two "CannotGroup" keys, because ordering goes
    ''' by the first differing character, not by shared words.
    ''' </summary>
    Public Shared ReadOnly Property Msg_GroupCannotContainCanvas() As String
        Get
            Return ResourceManager.GetString("Msg_GroupCannotContainCanvas", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Five "Incorrect" keys run from here: BookmarkName, NumericFieldFormat, OleObjectInsertType,
    ''' Password and Pattern. "Password" precedes "Pattern" because 's' sorts before 't'.
    ''' </summary>
    Public Shared ReadOnly Property Msg_IncorrectBookmarkName() As String
        Get
            Return ResourceManager.GetString("Msg_IncorrectBookmarkName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_IncorrectNumericFieldFormat() As String
        Get
            Return ResourceManager.GetString("Msg_IncorrectNumericFieldFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_IncorrectOleObjectInsertType() As String
        Get
            Return ResourceManager.GetString("Msg_IncorrectOleObjectInsertType", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_IncorrectPassword() As String
        Get
            Return ResourceManager.GetString("Msg_IncorrectPassword", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_IncorrectPattern() As String
        Get
            Return ResourceManager.GetString("Msg_IncorrectPattern", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "IntegrityCheckFailedError" follows the Incorrect keys because "Inc" sorts before "Int", and
    ''' "InternalError" follows it because "Integ" sorts before "Inter".
    ''' </summary>
    Public Shared ReadOnly Property Msg_IntegrityCheckFailedError() As String
        Get
            Return ResourceManager.GetString("Msg_IntegrityCheckFailedError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InternalError() As String
        Get
            Return ResourceManager.GetString("Msg_InternalError", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "InvalidBeginInit" and "InvalidEndInit", like the two Update keys, match by name. Key order
    ''' still places the Character, Copy, Dictionary, Divisor and DocumentModel entries between
    ''' them.
    ''' </summary>
    Public Shared ReadOnly Property Msg_InvalidBeginInit() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidBeginInit", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidBeginUpdate() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidBeginUpdate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidCharacterScale() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidCharacterScale", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidCopyFromDocumentModel() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidCopyFromDocumentModel", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "InvalidDictionaryFormat" precedes "InvalidDivisor" because "Dic" sorts before "Div", and
    ''' "InvalidDocumentModel" follows because "Div" sorts before "Doc".
    ''' </summary>
    Public Shared ReadOnly Property Msg_InvalidDictionaryFormat() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidDictionaryFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidDivisor() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidDivisor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidDocumentModel() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidDocumentModel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidEndInit() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidEndInit", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "InvalidEndUpdate" sits right after "InvalidEndInit" because 'I' precedes 'U'.
    ''' </summary>
    Public Shared ReadOnly Property Msg_InvalidEndUpdate() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidEndUpdate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidFontSize() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidFontSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidHeaderFooterOffset() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidHeaderFooterOffset", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "InvalidHeaderFooterOffset" precedes "InvalidHtmlImagePath" because "He" sorts before "Ht".
    ''' </summary>
    Public Shared ReadOnly Property Msg_InvalidHtmlImagePath() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidHtmlImagePath", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidImageFile() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidImageFile", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidNavigateUri() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidNavigateUri", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "InvalidNumber" is a prefix of the two keys that follow. The lookup matches whole names
    ''' only, so this getter never returns the text of "InvalidNumberingListIndex".
    ''' </summary>
    Public Shared ReadOnly Property Msg_InvalidNumber() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidNumber", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidNumberingListIndex() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidNumberingListIndex", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidNumberingListStartAtValue() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidNumberingListStartAtValue", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "InvalidParagraphContainNumbering" precedes "InvalidParentStyle" because "Para" sorts before
    ''' "Pare".
    ''' </summary>
    Public Shared ReadOnly Property Msg_InvalidParagraphContainNumbering() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidParagraphContainNumbering", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidParentStyle() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidParentStyle", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' The character and paragraph setter keys differ only in the word after "InvalidSet". Swapping
    ''' the two literals would compile cleanly and return the other entry's text.
    ''' </summary>
    Public Shared ReadOnly Property Msg_InvalidSetCharacterProperties() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidSetCharacterProperties", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidSetParagraphProperties() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidSetParagraphProperties", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Last entry in key order. New Msg_ keys that sort after "Msg_InvalidString" go below it, and
    ''' any that sort before go at their place among the earlier entries.
    ''' </summary>
    Public Shared ReadOnly Property Msg_InvalidString() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidString", resourceCulture)
        End Get
    End Property
End Class
