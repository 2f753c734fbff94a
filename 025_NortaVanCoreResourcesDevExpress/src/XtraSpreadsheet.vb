' Returns text from a resource store through Shared read-only properties whose keys start with
' MenuCmd_, MoveOrCopySheetForm_ or Msg_. Each getter passes one fixed key, spelled exactly like
' the property name, together with the shared resourceCulture to ResourceManager.GetString, and
' returns the result without keeping it. The properties share no state except that manager and
' culture, so they can be read in any order and without creating an instance. Assigning a new
' resourceCulture changes what every later read returns. A key that no resource set contains gives
' Nothing instead of an error.
Partial Public Class XtraSpreadsheet
    Inherits Global.System.Object
    
    ''' <summary>
    ''' Every property below follows this same shape. The getter sends a literal key and
    ''' resourceCulture to GetString and returns whatever comes back. Nothing is stored between
    ''' reads, so each read does a new lookup.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_PivotTableUngroupContextMenuItem() As String
        Get
            ' The literal must match the resource entry name exactly. Unless IgnoreCase is turned
            ' on for the manager, the case must match as well. If no entry matches, GetString
            ' returns Nothing and does not throw, so a misspelled key shows up only as blank or
            ' missing text.
            Return ResourceManager.GetString("MenuCmd_PivotTableUngroupContextMenuItem", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' A caption and its Description are separate entries under separate keys. This text can be
    ''' edited or translated without touching MenuCmd_PivotTableUngroupContextMenuItem. Each
    ''' culture's resources need both entries for both properties to return text.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_PivotTableUngroupDescription() As String
        Get
            ' If resourceCulture is Nothing, GetString uses the current thread's UI culture.
            ' Otherwise it uses the culture given. Either way it falls back through parent
            ' cultures to the neutral resources before returning Nothing.
            Return ResourceManager.GetString("MenuCmd_PivotTableUngroupDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Because the property is Shared, callers read XtraSpreadsheet.MenuCmd_PivotTableValueFilters
    ''' directly. The getter takes no arguments and has no effect beyond the lookup, so reading it
    ''' twice is harmless.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_PivotTableValueFilters() As String
        Get
            ' A caller that keeps the returned string holds the text of the culture that was
            ' current when it read it. Only reading the property again after resourceCulture
            ' changes picks up the new language.
            Return ResourceManager.GetString("MenuCmd_PivotTableValueFilters", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Properties are listed in alphabetical order of their keys. This key follows
    ''' MenuCmd_PivotTableValueFilters because that key is a prefix of it. A new property fits in by
    ''' the same rule, though lookups work by name whatever the order.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_PivotTableValueFiltersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_PivotTableValueFiltersDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Here the keys move from the PivotTable group to the Remove group. The letter after
    ''' "MenuCmd_" is 'R', which sorts after 'P'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_RemoveCells() As String
        Get
            ' The property has no setter. To change this caption, edit the "MenuCmd_RemoveCells"
            ' entry in each culture's resources, not this code.
            Return ResourceManager.GetString("MenuCmd_RemoveCells", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' GetString never matches by prefix. If "MenuCmd_RemoveCellsCommandGroup" is absent, this
    ''' returns Nothing even though the shorter "MenuCmd_RemoveCells" entry exists.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_RemoveCellsCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveCellsCommandGroup", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' This key sorts before MenuCmd_RemoveCellsDescription. After the shared text
    ''' "MenuCmd_RemoveCells", 'C' comes before 'D'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_RemoveCellsCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveCellsCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveCellsDescription() As String
        Get
            ' If the object stored under this key is not a string, GetString throws
            ' InvalidOperationException and does not convert it. Each entry read here must
            ' therefore be string-typed.
            Return ResourceManager.GetString("MenuCmd_RemoveCellsDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveGrandTotalPivotTable() As String
        Get
            ' Callers that put this result into a larger caption should check for Nothing first. A
            ' key missing from both the culture-specific and neutral resources comes back as
            ' Nothing.
            Return ResourceManager.GetString("MenuCmd_RemoveGrandTotalPivotTable", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveGrandTotalPivotTableDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveGrandTotalPivotTableDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' RemovePivotField comes after RemoveGrandTotalPivotTableDescription. After "MenuCmd_Remove",
    ''' the letter 'P' sorts after 'G'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_RemovePivotField() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemovePivotField", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemovePivotFieldDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemovePivotFieldDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' MenuCmd_RemoveSheet is the shortest key in a family of eight keys. Each longer key is its
    ''' own entry, and no shorter key is used as a fallback for it.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_RemoveSheet() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveSheet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveSheetColumns() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveSheetColumns", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveSheetColumnsContextMenuItem() As String
        Get
            ' The context-menu key is separate from MenuCmd_RemoveSheetColumns. For the same
            ' culture, the two properties can return different wording.
            Return ResourceManager.GetString("MenuCmd_RemoveSheetColumnsContextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveSheetColumnsContextMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveSheetColumnsContextMenuItemDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' This Description key comes after the ContextMenuItemDescription key. After
    ''' "RemoveSheetColumns", 'D' sorts after 'C'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_RemoveSheetColumnsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveSheetColumnsDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveSheetContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveSheetContextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveSheetContextMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveSheetContextMenuItemDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' RemoveSheetDescription falls between the RemoveSheetContext keys and the RemoveSheetRows
    ''' keys. 'D' sorts between 'C' and 'R'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_RemoveSheetDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveSheetDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' The Rows keys mirror the Columns keys: a base caption, a ContextMenuItem, a
    ''' ContextMenuItemDescription and a Description. If a culture lacks one of them, only that
    ''' property returns Nothing.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_RemoveSheetRows() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveSheetRows", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveSheetRowsContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveSheetRowsContextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveSheetRowsContextMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveSheetRowsContextMenuItemDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveSheetRowsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveSheetRowsDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' "Table" keys follow all "Sheet" keys because 'T' sorts after 'S' after "MenuCmd_Remove".
    ''' This group pairs each caption with a Description, and each context-menu caption has no
    ''' Description of its own.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_RemoveTableCellsCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveTableCellsCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveTableCellsCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveTableCellsCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveTableColumns() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveTableColumns", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' MenuCmd_RemoveTableColumnsContextMenuItem exposes only a caption. No description property
    ''' reads a key built from it.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_RemoveTableColumnsContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveTableColumnsContextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveTableColumnsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveTableColumnsDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveTableRows() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveTableRows", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveTableRowsContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveTableRowsContextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RemoveTableRowsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RemoveTableRowsDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Rename keys come after all Remove keys. "Ren" sorts after "Rem" because 'n' follows 'm'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_RenameSheet() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RenameSheet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RenameSheetContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RenameSheetContextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RenameSheetContextMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RenameSheetContextMenuItemDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_RenameSheetDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_RenameSheetDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Review keys follow the Rename keys. "Rev" sorts after "Ren" because 'v' follows 'n'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ReviewDeleteCommentContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewDeleteCommentContextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReviewDeleteCommentContextMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewDeleteCommentContextMenuItemDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReviewInsertCommentContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewInsertCommentContextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReviewInsertCommentContextMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewInsertCommentContextMenuItemDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' The Protect and Unprotect captions are independent entries. Nothing here derives one from
    ''' the other, so the caller must choose which property to read for the current protection
    ''' state.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ReviewProtectSheet() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewProtectSheet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReviewProtectSheetContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewProtectSheetContextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReviewProtectSheetDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewProtectSheetDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' The Workbook protection keys are separate from the Sheet keys. Editing the sheet wording
    ''' leaves MenuCmd_ReviewProtectWorkbook unchanged.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ReviewProtectWorkbook() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewProtectWorkbook", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReviewProtectWorkbookDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewProtectWorkbookDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReviewShowHideComment() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewShowHideComment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReviewShowHideCommentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewShowHideCommentDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' MenuCmd_ReviewShowProtectedRangeManager follows MenuCmd_ReviewShowHideCommentDescription.
    ''' After "ReviewShow", 'P' sorts after 'H'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ReviewShowProtectedRangeManager() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewShowProtectedRangeManager", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReviewShowProtectedRangeManagerDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewShowProtectedRangeManagerDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Unprotect keys come last among the Review keys. 'U' sorts after 'S', the letter of the
    ''' ReviewShow keys.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ReviewUnprotectSheet() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewUnprotectSheet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReviewUnprotectSheetContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewUnprotectSheetContextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReviewUnprotectSheetDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewUnprotectSheetDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReviewUnprotectWorkbook() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewUnprotectWorkbook", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ReviewUnprotectWorkbookDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ReviewUnprotectWorkbookDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Select keys follow the Review keys. "Se" sorts after "Re" because 'S' follows 'R'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_SelectEntirePivotTable() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectEntirePivotTable", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectEntirePivotTableDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectEntirePivotTableDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectFieldTypePivotTable() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectFieldTypePivotTable", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectFieldTypePivotTableDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectFieldTypePivotTableDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' MenuCmd_SelectLabelsAndValuesPivotTable comes before MenuCmd_SelectLabelsPivotTable. After
    ''' "SelectLabels", 'A' sorts before 'P'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_SelectLabelsAndValuesPivotTable() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectLabelsAndValuesPivotTable", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectLabelsAndValuesPivotTableDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectLabelsAndValuesPivotTableDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectLabelsPivotTable() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectLabelsPivotTable", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectLabelsPivotTableDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectLabelsPivotTableDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectValuesPivotTable() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectValuesPivotTable", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SelectValuesPivotTableDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SelectValuesPivotTableDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Show keys follow the Select keys. "Sho" sorts after "Sel" because 'h' follows 'e'. Within
    ''' this group, "ShowDetail" comes before "ShowDocument" because 'e' sorts before 'o'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ShowDetailCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ShowDetailCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ShowDetailCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ShowDetailCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ShowDocumentProperties() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ShowDocumentProperties", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ShowDocumentPropertiesDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ShowDocumentPropertiesDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' This key has no Description partner, so only a caption is read for it. A culture that lacks
    ''' the entry gives Nothing here alone.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ShowFieldListPanelPivotTableContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ShowFieldListPanelPivotTableContextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ShowInsertSheetCellsForm() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ShowInsertSheetCellsForm", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ShowInsertSheetCellsFormDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ShowInsertSheetCellsFormDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ShowNameManager() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ShowNameManager", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ShowNameManagerDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ShowNameManagerDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' The expand-collapse button keys and the field-header keys are separate pairs. 'E' sorts
    ''' before 'F' after "ShowPivotTable", which sets their order.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ShowPivotTableExpandCollapseButton() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ShowPivotTableExpandCollapseButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ShowPivotTableExpandCollapseButtonDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ShowPivotTableExpandCollapseButtonDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ShowPivotTableFieldHeaders() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ShowPivotTableFieldHeaders", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ShowPivotTableFieldHeadersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ShowPivotTableFieldHeadersDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Sort keys come after Show keys. "So" sorts after "Sh" because 'o' follows 'h'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_SortAscending() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SortAscending", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' MenuCmd_SortAscendingDates comes before MenuCmd_SortAscendingDescription. "Dat" sorts before
    ''' "Des" because 'a' comes before 'e'. The Numbers key follows both because 'N' sorts after
    ''' 'D'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_SortAscendingDates() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SortAscendingDates", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SortAscendingDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SortAscendingDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SortAscendingNumbers() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SortAscendingNumbers", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' The Descending keys repeat the Ascending set of four. Each of the four is read separately,
    ''' and none falls back to its Ascending counterpart.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_SortDescending() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SortDescending", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SortDescendingDates() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SortDescendingDates", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SortDescendingDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SortDescendingDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SortDescendingNumbers() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SortDescendingNumbers", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Eight StatusBarPopupMenu keys follow: Average, Count, EndMode, Max, Min, NumericalCount,
    ''' ProgressBar and Sum. None of them has a Description. Max comes before Min because 'a' sorts
    ''' before 'i'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_StatusBarPopupMenuAverage() As String
        Get
            Return ResourceManager.GetString("MenuCmd_StatusBarPopupMenuAverage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_StatusBarPopupMenuCount() As String
        Get
            Return ResourceManager.GetString("MenuCmd_StatusBarPopupMenuCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_StatusBarPopupMenuEndMode() As String
        Get
            Return ResourceManager.GetString("MenuCmd_StatusBarPopupMenuEndMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_StatusBarPopupMenuMax() As String
        Get
            Return ResourceManager.GetString("MenuCmd_StatusBarPopupMenuMax", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_StatusBarPopupMenuMin() As String
        Get
            Return ResourceManager.GetString("MenuCmd_StatusBarPopupMenuMin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_StatusBarPopupMenuNumericalCount() As String
        Get
            Return ResourceManager.GetString("MenuCmd_StatusBarPopupMenuNumericalCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_StatusBarPopupMenuProgressBar() As String
        Get
            Return ResourceManager.GetString("MenuCmd_StatusBarPopupMenuProgressBar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_StatusBarPopupMenuSum() As String
        Get
            Return ResourceManager.GetString("MenuCmd_StatusBarPopupMenuSum", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Subtotal keys follow the StatusBar keys. "Su" sorts after "St" because 'u' follows 't'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_SubtotalCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SubtotalCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SubtotalCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SubtotalCommandDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' MenuCmd_SubtotalPivotField has a caption only and no Description key.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_SubtotalPivotField() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SubtotalPivotField", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' SumInfo keys come after Subtotal keys. "Sum" sorts after "Sub" because 'm' follows 'b'. The
    ''' CaptionPart key is returned as stored, the same as every other entry here.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_SumInfoStatusBarCommandCaptionPart() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SumInfoStatusBarCommandCaptionPart", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_SumInfoStatusBarCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_SumInfoStatusBarCommandDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' TableTools keys come after the Sum keys. 'T' sorts after 'S' after "MenuCmd_".
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_TableToolsConvertToRange() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TableToolsConvertToRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TableToolsConvertToRangeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TableToolsConvertToRangeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TableToolsRenameTableCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TableToolsRenameTableCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TableToolsRenameTableCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TableToolsRenameTableCommandDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Each TableTools toggle has one caption and one Description entry. BandedColumns comes before
    ''' BandedRows because 'C' sorts before 'R'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_TableToolsToggleBandedColumnsCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TableToolsToggleBandedColumnsCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TableToolsToggleBandedColumnsCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TableToolsToggleBandedColumnsCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TableToolsToggleBandedRowsCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TableToolsToggleBandedRowsCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TableToolsToggleBandedRowsCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TableToolsToggleBandedRowsCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TableToolsToggleFirstColumnCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TableToolsToggleFirstColumnCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TableToolsToggleFirstColumnCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TableToolsToggleFirstColumnCommandDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' HeaderRow, LastColumn and TotalRow follow FirstColumn in the order of their first letters:
    ''' 'F', 'H', 'L', 'T'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_TableToolsToggleHeaderRowCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TableToolsToggleHeaderRowCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TableToolsToggleHeaderRowCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TableToolsToggleHeaderRowCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TableToolsToggleLastColumnCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TableToolsToggleLastColumnCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TableToolsToggleLastColumnCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TableToolsToggleLastColumnCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TableToolsToggleTotalRowCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TableToolsToggleTotalRowCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_TableToolsToggleTotalRowCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_TableToolsToggleTotalRowCommandDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' ToggleCellLocked follows the TableTools keys. "To" sorts after "Ta" because 'o' follows 'a'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ToggleCellLocked() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleCellLocked", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ToggleCellLockedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ToggleCellLockedDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Ungroup keys come before Unhide keys. "Ung" sorts before "Unh" because 'g' comes before 'h'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_UngroupCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UngroupCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_UngroupCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UngroupCommandDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' UngroupFormCaption comes after UngroupCommandDescription because 'F' sorts after 'C'. This
    ''' caption has no Description key.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_UngroupFormCaption() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UngroupFormCaption", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Unhide has three targets, Columns, Rows and Sheet. Each target has the same four-key set
    ''' used by the Remove Sheet keys.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_UnhideColumns() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UnhideColumns", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_UnhideColumnsContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UnhideColumnsContextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_UnhideColumnsContextMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UnhideColumnsContextMenuItemDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_UnhideColumnsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UnhideColumnsDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_UnhideRows() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UnhideRows", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_UnhideRowsContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UnhideRowsContextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_UnhideRowsContextMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UnhideRowsContextMenuItemDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_UnhideRowsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UnhideRowsDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' The Sheet keys close the Unhide group because 'S' sorts after 'R' and 'C'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_UnhideSheet() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UnhideSheet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_UnhideSheetContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UnhideSheetContextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_UnhideSheetContextMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UnhideSheetContextMenuItemDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_UnhideSheetDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_UnhideSheetDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' View keys follow the Unhide keys because 'V' sorts after 'U'. Within the Freeze keys,
    ''' FirstColumn, Panes and TopRow follow the letter order 'F', 'P', 'T'.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ViewFreezeFirstColumn() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ViewFreezeFirstColumn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ViewFreezeFirstColumnDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ViewFreezeFirstColumnDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ViewFreezePanes() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ViewFreezePanes", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' MenuCmd_ViewFreezePanesCommandGroup extends MenuCmd_ViewFreezePanes. The two are still
    ''' separate lookups, so each must exist to return text.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ViewFreezePanesCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ViewFreezePanesCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ViewFreezePanesCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ViewFreezePanesCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ViewFreezePanesDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ViewFreezePanesDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ViewFreezeTopRow() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ViewFreezeTopRow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ViewFreezeTopRowDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ViewFreezeTopRowDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' The ViewShow keys follow the Freeze keys because 'S' sorts after 'F'. Formulas, Gridlines
    ''' and Headings follow in 'F', 'G', 'H' order.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ViewShowFormulas() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ViewShowFormulas", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ViewShowFormulasDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ViewShowFormulasDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ViewShowGridlines() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ViewShowGridlines", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ViewShowGridlinesDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ViewShowGridlinesDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ViewShowHeadings() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ViewShowHeadings", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ViewShowHeadingsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ViewShowHeadingsDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' ViewUnfreezePanes sorts after the ViewShow keys, and ViewZoom, the last MenuCmd_ key, sorts
    ''' after it.
    ''' </summary>
    Public Shared ReadOnly Property MenuCmd_ViewUnfreezePanes() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ViewUnfreezePanes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ViewUnfreezePanesDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ViewUnfreezePanesDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ViewZoom() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ViewZoom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ViewZoomDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ViewZoomDescription", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' MoveOrCopySheetForm_ keys follow all MenuCmd_ keys. "Mo" sorts after "Me" because 'o'
    ''' follows 'e'. The lookup is the same: the key and resourceCulture go to GetString.
    ''' </summary>
    Public Shared ReadOnly Property MoveOrCopySheetForm_Copy() As String
        Get
            Return ResourceManager.GetString("MoveOrCopySheetForm_Copy", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MoveOrCopySheetForm_Move() As String
        Get
            Return ResourceManager.GetString("MoveOrCopySheetForm_Move", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' MoveOrCopySheetForm_MoveToEnd follows MoveOrCopySheetForm_Move because "Move" is a prefix of
    ''' it. The two are still separate entries.
    ''' </summary>
    Public Shared ReadOnly Property MoveOrCopySheetForm_MoveToEnd() As String
        Get
            Return ResourceManager.GetString("MoveOrCopySheetForm_MoveToEnd", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Msg_ keys come last. "Ms" sorts after "Mo" because 's' follows 'o'. These properties return
    ''' stored text exactly as they find it, the same as the captions.
    ''' </summary>
    Public Shared ReadOnly Property Msg_ArrayFormulaRange() As String
        Get
            Return ResourceManager.GetString("Msg_ArrayFormulaRange", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Msg_BindedDataSourceDoesNotAllowEditing comes before Msg_BindedDataSourcePropertyIsReadonly.
    ''' After "Msg_BindedDataSource", 'D' sorts before 'P'.
    ''' </summary>
    Public Shared ReadOnly Property Msg_BindedDataSourceDoesNotAllowEditing() As String
        Get
            Return ResourceManager.GetString("Msg_BindedDataSourceDoesNotAllowEditing", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_BindedDataSourcePropertyIsReadonly() As String
        Get
            Return ResourceManager.GetString("Msg_BindedDataSourcePropertyIsReadonly", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Msg_BindingRangeHasMergedCells follows the Binded keys. "Bindi" sorts after "Binde" because
    ''' 'i' follows 'e'.
    ''' </summary>
    Public Shared ReadOnly Property Msg_BindingRangeHasMergedCells() As String
        Get
            Return ResourceManager.GetString("Msg_BindingRangeHasMergedCells", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' BuiltIn keys follow Binding keys because "Bu" sorts after "Bi".
    ''' </summary>
    Public Shared ReadOnly Property Msg_BuiltInFunctionNotFound() As String
        Get
            Return ResourceManager.GetString("Msg_BuiltInFunctionNotFound", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_BuiltInReplaceInvalidParameter() As String
        Get
            Return ResourceManager.GetString("Msg_BuiltInReplaceInvalidParameter", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Msg_BuiltInReplaceInvalidParametersCount follows Msg_BuiltInReplaceInvalidParameter because
    ''' the shorter key is a prefix of it. The two are separate entries.
    ''' </summary>
    Public Shared ReadOnly Property Msg_BuiltInReplaceInvalidParametersCount() As String
        Get
            Return ResourceManager.GetString("Msg_BuiltInReplaceInvalidParametersCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_BuiltInReplaceInvalidReturnType() As String
        Get
            Return ResourceManager.GetString("Msg_BuiltInReplaceInvalidReturnType", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_BuiltInReplaceInvalidVolatile() As String
        Get
            Return ResourceManager.GetString("Msg_BuiltInReplaceInvalidVolatile", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' CannotAdd keys come after BuiltIn keys because 'C' follows 'B'. Each of the five keys stands
    ''' alone with no Description partner.
    ''' </summary>
    Public Shared ReadOnly Property Msg_CannotAddCalculatedItemIfCustomSubtotalsExists() As String
        Get
            Return ResourceManager.GetString("Msg_CannotAddCalculatedItemIfCustomSubtotalsExists", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotAddCalculatedItemToGroupedField() As String
        Get
            Return ResourceManager.GetString("Msg_CannotAddCalculatedItemToGroupedField", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotAddCalculatedItemToMultiAxisField() As String
        Get
            Return ResourceManager.GetString("Msg_CannotAddCalculatedItemToMultiAxisField", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Msg_CannotAddFieldWithCalculatedItemToPageFields follows the three CalculatedItem keys.
    ''' After "CannotAdd", 'F' sorts after 'C'.
    ''' </summary>
    Public Shared ReadOnly Property Msg_CannotAddFieldWithCalculatedItemToPageFields() As String
        Get
            Return ResourceManager.GetString("Msg_CannotAddFieldWithCalculatedItemToPageFields", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' This last key follows the Field key because 'M' sorts after 'F'. If a culture lacks the
    ''' entry, reading this property returns Nothing, the same as every other property in the class.
    ''' </summary>
    Public Shared ReadOnly Property Msg_CannotAddMultiAxisFieldIfContainsCalculatedItem() As String
        Get
            Return ResourceManager.GetString("Msg_CannotAddMultiAxisFieldIfContainsCalculatedItem", resourceCulture)
        End Get
    End Property
End Class
