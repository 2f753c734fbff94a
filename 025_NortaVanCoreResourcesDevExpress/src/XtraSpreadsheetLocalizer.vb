' Exposes localized captions, pattern and permission labels, pivot, search and filter texts and
' icon tooltips as shared read-only String properties. Each getter reads one named entry from the
' shared ResourceManager for resourceCulture, using a literal key identical to its own name, so
' the property and the resource entry are linked only by that text. No getter stores, formats or
' checks what it gets back. Each read performs a fresh lookup, and the culture in effect at the
' moment of the read decides the text. No getter depends on another, so callers can read them in
' any order.
Partial Public Class XtraSpreadsheet

	''' <summary>
	''' Each property returns the entry stored under the exact key text in its Return line.
	''' ResourceManager.IgnoreCase is False unless changed, so the key is compared case-sensitively
	''' and "caption_groupcomments" would not find this entry.
	''' </summary>
	Public Shared ReadOnly Property Caption_GroupComments() As String
		Get
			' resourceCulture is passed on every read. When it is Nothing, GetString uses the
			' calling thread's CurrentUICulture, so the same property can return different text on
			' two threads, or after the UI culture changes.
			Return ResourceManager.GetString("Caption_GroupComments", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Property names and key literals are kept identical. Renaming a property alone does not
	''' affect the lookup, but editing the literal without also renaming the resource entry makes
	''' the getter return Nothing.
	''' </summary>
	Public Shared ReadOnly Property Caption_GroupCommon() As String
		Get
			' Lookup falls back through parent cultures. With culture fr-CA it tries fr-CA, then
			' fr, then the neutral resources, and returns the first match; only when none of them
			' has the key does the result become Nothing.
			Return ResourceManager.GetString("Caption_GroupCommon", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Values come back exactly as stored, with no trimming, formatting or placeholder
	''' substitution. Any change to the displayed text is made in the resource files, not in this
	''' class.
	''' </summary>
	Public Shared ReadOnly Property Caption_GroupDataTools() As String
		Get
			Return ResourceManager.GetString("Caption_GroupDataTools", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupEditing() As String
		Get
			Return ResourceManager.GetString("Caption_GroupEditing", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupFont() As String
		Get
			Return ResourceManager.GetString("Caption_GroupFont", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupFormulaAuditing() As String
		Get
			Return ResourceManager.GetString("Caption_GroupFormulaAuditing", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupFormulaCalculation() As String
		Get
			Return ResourceManager.GetString("Caption_GroupFormulaCalculation", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Entries are ordered alphabetically by key, so Caption_GroupFormulaAuditing,
	''' Caption_GroupFormulaCalculation and Caption_GroupFormulaDefinedNames sit together. Placing
	''' new getters in the same order keeps the file easy to compare against the resource list.
	''' </summary>
	Public Shared ReadOnly Property Caption_GroupFormulaDefinedNames() As String
		Get
			Return ResourceManager.GetString("Caption_GroupFormulaDefinedNames", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupFunctionLibrary() As String
		Get
			Return ResourceManager.GetString("Caption_GroupFunctionLibrary", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupIllustrations() As String
		Get
			Return ResourceManager.GetString("Caption_GroupIllustrations", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupInfo() As String
		Get
			Return ResourceManager.GetString("Caption_GroupInfo", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupLinks() As String
		Get
			Return ResourceManager.GetString("Caption_GroupLinks", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' The six Caption_GroupMailMerge getters differ only in their key suffix. When one is copied
	''' to add another, both the property name and the literal must be changed; otherwise two
	''' properties silently return the same text.
	''' </summary>
	Public Shared ReadOnly Property Caption_GroupMailMergeBinding() As String
		Get
			Return ResourceManager.GetString("Caption_GroupMailMergeBinding", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupMailMergeData() As String
		Get
			Return ResourceManager.GetString("Caption_GroupMailMergeData", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupMailMergeExtended() As String
		Get
			Return ResourceManager.GetString("Caption_GroupMailMergeExtended", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupMailMergeFiltering() As String
		Get
			Return ResourceManager.GetString("Caption_GroupMailMergeFiltering", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupMailMergeGrouping() As String
		Get
			Return ResourceManager.GetString("Caption_GroupMailMergeGrouping", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupMailMergeMode() As String
		Get
			Return ResourceManager.GetString("Caption_GroupMailMergeMode", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupNumber() As String
		Get
			Return ResourceManager.GetString("Caption_GroupNumber", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupOutline() As String
		Get
			Return ResourceManager.GetString("Caption_GroupOutline", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupPageSetup() As String
		Get
			Return ResourceManager.GetString("Caption_GroupPageSetup", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupPrint() As String
		Get
			Return ResourceManager.GetString("Caption_GroupPrint", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupShow() As String
		Get
			Return ResourceManager.GetString("Caption_GroupShow", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Caption_GroupSortAndFilter is one key for the whole phrase. Translators supply the complete
	''' text, and this getter never joins separate words.
	''' </summary>
	Public Shared ReadOnly Property Caption_GroupSortAndFilter() As String
		Get
			Return ResourceManager.GetString("Caption_GroupSortAndFilter", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupStatusBar() As String
		Get
			Return ResourceManager.GetString("Caption_GroupStatusBar", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupStyles() As String
		Get
			Return ResourceManager.GetString("Caption_GroupStyles", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupSymbols() As String
		Get
			Return ResourceManager.GetString("Caption_GroupSymbols", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' "Caption_GroupTables" sorts before "Caption_GroupTableStyleOptions" because the ordering
	''' used here treats lowercase "s" and uppercase "S" alike, and the shorter key then comes
	''' first.
	''' </summary>
	Public Shared ReadOnly Property Caption_GroupTableProperties() As String
		Get
			Return ResourceManager.GetString("Caption_GroupTableProperties", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupTables() As String
		Get
			Return ResourceManager.GetString("Caption_GroupTables", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupTableStyleOptions() As String
		Get
			Return ResourceManager.GetString("Caption_GroupTableStyleOptions", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupTableStyles() As String
		Get
			Return ResourceManager.GetString("Caption_GroupTableStyles", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupTableTools() As String
		Get
			Return ResourceManager.GetString("Caption_GroupTableTools", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Each read of this property makes one GetString call. In a loop where the culture does not
	''' change, keep the result in a local variable instead of reading the property again.
	''' </summary>
	Public Shared ReadOnly Property Caption_GroupWindow() As String
		Get
			Return ResourceManager.GetString("Caption_GroupWindow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_GroupZoom() As String
		Get
			Return ResourceManager.GetString("Caption_GroupZoom", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Returns only the caption text. This getter neither parses nor checks any expression.
	''' </summary>
	Public Shared ReadOnly Property Caption_InvalidExpression() As String
		Get
			Return ResourceManager.GetString("Caption_InvalidExpression", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' The NamePart getters return a fragment, not a full name. This getter does no joining, so
	''' whatever it is combined with, and in what order, is decided by the caller.
	''' </summary>
	Public Shared ReadOnly Property Caption_LightTableStyleCategory() As String
		Get
			Return ResourceManager.GetString("Caption_LightTableStyleCategory", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_LightTableStyleNamePart() As String
		Get
			Return ResourceManager.GetString("Caption_LightTableStyleNamePart", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_MailMergeFilterExpressionEditor() As String
		Get
			Return ResourceManager.GetString("Caption_MailMergeFilterExpressionEditor", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_MediumTableStyleCategory() As String
		Get
			Return ResourceManager.GetString("Caption_MediumTableStyleCategory", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_MediumTableStyleNamePart() As String
		Get
			Return ResourceManager.GetString("Caption_MediumTableStyleNamePart", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Form titles are read at the moment the property is accessed. A form that keeps the returned
	''' title shows the old language after a culture switch until it reads the property again.
	''' </summary>
	Public Shared ReadOnly Property Caption_NewDefinedNameFormTitle() As String
		Get
			Return ResourceManager.GetString("Caption_NewDefinedNameFormTitle", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_NewProtectedRangeFormTitle() As String
		Get
			Return ResourceManager.GetString("Caption_NewProtectedRangeFormTitle", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' A missing entry yields Nothing, not an empty string. Code that measures this value through
	''' .Length must allow for Nothing, which would throw there, while VB concatenation with &amp;
	''' treats Nothing as empty text.
	''' </summary>
	Public Shared ReadOnly Property Caption_NoColor() As String
		Get
			Return ResourceManager.GetString("Caption_NoColor", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_NoFill() As String
		Get
			Return ResourceManager.GetString("Caption_NoFill", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' If the current culture's resources lack this key but the neutral resources have it, the
	''' neutral text is returned with no signal. A partially translated set therefore shows mixed
	''' languages rather than failing.
	''' </summary>
	Public Shared ReadOnly Property Caption_PageCategoryChartTools() As String
		Get
			Return ResourceManager.GetString("Caption_PageCategoryChartTools", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PageCategoryDefault() As String
		Get
			Return ResourceManager.GetString("Caption_PageCategoryDefault", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PageCategoryDrawingTools() As String
		Get
			Return ResourceManager.GetString("Caption_PageCategoryDrawingTools", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PageCategoryPictureTools() As String
		Get
			Return ResourceManager.GetString("Caption_PageCategoryPictureTools", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Each Caption_PageCategory key is independent of the other keys. For example, changing the
	''' text stored under Caption_PageCategoryTableTools has no effect on
	''' Caption_TableToolsDesignPage.
	''' </summary>
	Public Shared ReadOnly Property Caption_PageCategoryPivotTableTools() As String
		Get
			Return ResourceManager.GetString("Caption_PageCategoryPivotTableTools", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PageCategoryTableTools() As String
		Get
			Return ResourceManager.GetString("Caption_PageCategoryTableTools", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Caption_PageChartsDesign and Caption_PageChartsLayout are separate keys, so translating one
	''' never changes the other, even when their stored texts happen to match.
	''' </summary>
	Public Shared ReadOnly Property Caption_PageChartsDesign() As String
		Get
			Return ResourceManager.GetString("Caption_PageChartsDesign", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PageChartsLayout() As String
		Get
			Return ResourceManager.GetString("Caption_PageChartsLayout", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PageData() As String
		Get
			Return ResourceManager.GetString("Caption_PageData", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' If no resources at all are found, including neutral ones, GetString throws
	''' MissingManifestResourceException instead of returning Nothing. That exception surfaces from
	''' whichever property getter is read first.
	''' </summary>
	Public Shared ReadOnly Property Caption_PageFile() As String
		Get
			Return ResourceManager.GetString("Caption_PageFile", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PageFormat() As String
		Get
			Return ResourceManager.GetString("Caption_PageFormat", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PageFormulas() As String
		Get
			Return ResourceManager.GetString("Caption_PageFormulas", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PageHome() As String
		Get
			Return ResourceManager.GetString("Caption_PageHome", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PageInsert() As String
		Get
			Return ResourceManager.GetString("Caption_PageInsert", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PageMailMerge() As String
		Get
			Return ResourceManager.GetString("Caption_PageMailMerge", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' The doubled "Page" is part of the key literal and must be matched exactly by the resource
	''' entry name.
	''' </summary>
	Public Shared ReadOnly Property Caption_PagePageLayout() As String
		Get
			Return ResourceManager.GetString("Caption_PagePageLayout", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PageReview() As String
		Get
			Return ResourceManager.GetString("Caption_PageReview", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PageView() As String
		Get
			Return ResourceManager.GetString("Caption_PageView", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' The nine Caption_PasteSpecial getters return option labels only. They take no parameters and
	''' have no effect beyond the lookup; which cell parts get pasted is not decided here.
	''' </summary>
	Public Shared ReadOnly Property Caption_PasteSpecial_All() As String
		Get
			Return ResourceManager.GetString("Caption_PasteSpecial_All", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PasteSpecial_AllExceptBorders() As String
		Get
			Return ResourceManager.GetString("Caption_PasteSpecial_AllExceptBorders", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PasteSpecial_ColumnWidths() As String
		Get
			Return ResourceManager.GetString("Caption_PasteSpecial_ColumnWidths", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PasteSpecial_Comments() As String
		Get
			Return ResourceManager.GetString("Caption_PasteSpecial_Comments", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PasteSpecial_Formats() As String
		Get
			Return ResourceManager.GetString("Caption_PasteSpecial_Formats", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PasteSpecial_Formulas() As String
		Get
			Return ResourceManager.GetString("Caption_PasteSpecial_Formulas", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Caption_PasteSpecial_Formulas is a prefix of this key, but lookups match whole keys only, so
	''' neither getter can pick up the other's text.
	''' </summary>
	Public Shared ReadOnly Property Caption_PasteSpecial_FormulasAndNumberFormats() As String
		Get
			Return ResourceManager.GetString("Caption_PasteSpecial_FormulasAndNumberFormats", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PasteSpecial_Values() As String
		Get
			Return ResourceManager.GetString("Caption_PasteSpecial_Values", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PasteSpecial_ValuesAndNumberFormats() As String
		Get
			Return ResourceManager.GetString("Caption_PasteSpecial_ValuesAndNumberFormats", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Digits in a key are compared character by character in this ordering. So 12Gray, 25Gray and
	''' 50Gray come before 6Gray, which comes before 75Gray, because '1', '2' and '5' precede '6',
	''' and '6' precedes '7'.
	''' </summary>
	Public Shared ReadOnly Property Caption_PatternType_12Gray() As String
		Get
			Return ResourceManager.GetString("Caption_PatternType_12Gray", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PatternType_25Gray() As String
		Get
			Return ResourceManager.GetString("Caption_PatternType_25Gray", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PatternType_50Gray() As String
		Get
			Return ResourceManager.GetString("Caption_PatternType_50Gray", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' 6Gray sits between 50Gray and 75Gray for the reason given above. A new 100Gray key would
	''' sort first, before 12Gray, since after the shared '1' the '0' precedes '2'.
	''' </summary>
	Public Shared ReadOnly Property Caption_PatternType_6Gray() As String
		Get
			Return ResourceManager.GetString("Caption_PatternType_6Gray", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PatternType_75Gray() As String
		Get
			Return ResourceManager.GetString("Caption_PatternType_75Gray", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PatternType_DiagonalCrosshatch() As String
		Get
			Return ResourceManager.GetString("Caption_PatternType_DiagonalCrosshatch", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PatternType_DiagonalStripe() As String
		Get
			Return ResourceManager.GetString("Caption_PatternType_DiagonalStripe", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PatternType_HorizontalStripe() As String
		Get
			Return ResourceManager.GetString("Caption_PatternType_HorizontalStripe", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PatternType_ReverseDiagonalStripe() As String
		Get
			Return ResourceManager.GetString("Caption_PatternType_ReverseDiagonalStripe", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Each pattern caption is looked up on its own, and no getter derives one pattern's text from
	''' another's. The Thin and Thick variants therefore need their own entries in every translated
	''' resource set.
	''' </summary>
	Public Shared ReadOnly Property Caption_PatternType_Solid() As String
		Get
			Return ResourceManager.GetString("Caption_PatternType_Solid", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PatternType_ThickDiagonalCrosshatch() As String
		Get
			Return ResourceManager.GetString("Caption_PatternType_ThickDiagonalCrosshatch", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PatternType_ThinDiagonalCrosshatch() As String
		Get
			Return ResourceManager.GetString("Caption_PatternType_ThinDiagonalCrosshatch", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PatternType_ThinDiagonalStripe() As String
		Get
			Return ResourceManager.GetString("Caption_PatternType_ThinDiagonalStripe", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PatternType_ThinHorizontalCrosshatch() As String
		Get
			Return ResourceManager.GetString("Caption_PatternType_ThinHorizontalCrosshatch", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PatternType_ThinHorizontalStripe() As String
		Get
			Return ResourceManager.GetString("Caption_PatternType_ThinHorizontalStripe", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' The key literal is matched letter for letter, including "Reserse". It must be changed
	''' together with the resource entry name, or this property returns Nothing.
	''' </summary>
	Public Shared ReadOnly Property Caption_PatternType_ThinReserseDiagonalStripe() As String
		Get
			Return ResourceManager.GetString("Caption_PatternType_ThinReserseDiagonalStripe", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PatternType_ThinVerticalStripe() As String
		Get
			Return ResourceManager.GetString("Caption_PatternType_ThinVerticalStripe", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PatternType_VerticalStripe() As String
		Get
			Return ResourceManager.GetString("Caption_PatternType_VerticalStripe", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' The Caption_Permission getters return labels only. None of them reads or changes any
	''' protection setting, and the order in which they are read has no effect.
	''' </summary>
	Public Shared ReadOnly Property Caption_PermissionAutoFilter() As String
		Get
			Return ResourceManager.GetString("Caption_PermissionAutoFilter", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PermissionDeleteColumns() As String
		Get
			Return ResourceManager.GetString("Caption_PermissionDeleteColumns", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PermissionDeleteRows() As String
		Get
			Return ResourceManager.GetString("Caption_PermissionDeleteRows", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PermissionEditObjects() As String
		Get
			Return ResourceManager.GetString("Caption_PermissionEditObjects", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Like every getter here, this one holds no password or range data; it returns only caption
	''' text from the resource set.
	''' </summary>
	Public Shared ReadOnly Property Caption_PermissionEditRangeWithoutPassword() As String
		Get
			Return ResourceManager.GetString("Caption_PermissionEditRangeWithoutPassword", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PermissionEditScenarios() As String
		Get
			Return ResourceManager.GetString("Caption_PermissionEditScenarios", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PermissionFormatCells() As String
		Get
			Return ResourceManager.GetString("Caption_PermissionFormatCells", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PermissionFormatColumns() As String
		Get
			Return ResourceManager.GetString("Caption_PermissionFormatColumns", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PermissionFormatRows() As String
		Get
			Return ResourceManager.GetString("Caption_PermissionFormatRows", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PermissionInsertColumns() As String
		Get
			Return ResourceManager.GetString("Caption_PermissionInsertColumns", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PermissionInsertHyperlinks() As String
		Get
			Return ResourceManager.GetString("Caption_PermissionInsertHyperlinks", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PermissionInsertRows() As String
		Get
			Return ResourceManager.GetString("Caption_PermissionInsertRows", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PermissionPivotTable() As String
		Get
			Return ResourceManager.GetString("Caption_PermissionPivotTable", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PermissionSelectLockedCells() As String
		Get
			Return ResourceManager.GetString("Caption_PermissionSelectLockedCells", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PermissionSelectUnlockedCells() As String
		Get
			Return ResourceManager.GetString("Caption_PermissionSelectUnlockedCells", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PermissionSort() As String
		Get
			Return ResourceManager.GetString("Caption_PermissionSort", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' A missing translation for any of these pivot captions gives Nothing. Text built from them
	''' with &amp; then shows nothing in that spot instead of raising an error.
	''' </summary>
	Public Shared ReadOnly Property Caption_PivotDefaultColumnHeader() As String
		Get
			Return ResourceManager.GetString("Caption_PivotDefaultColumnHeader", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PivotDefaultDataCaption() As String
		Get
			Return ResourceManager.GetString("Caption_PivotDefaultDataCaption", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PivotDefaultRowHeader() As String
		Get
			Return ResourceManager.GetString("Caption_PivotDefaultRowHeader", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PivotEmptyValue() As String
		Get
			Return ResourceManager.GetString("Caption_PivotEmptyValue", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Caption_PivotFalseValue and Caption_PivotTrueValue are separate keys, placed apart by the
	''' alphabetical order. Both need an entry in each translation, or the two values can appear in
	''' different languages.
	''' </summary>
	Public Shared ReadOnly Property Caption_PivotFalseValue() As String
		Get
			Return ResourceManager.GetString("Caption_PivotFalseValue", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PivotGrandTotal() As String
		Get
			Return ResourceManager.GetString("Caption_PivotGrandTotal", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PivotOrValue() As String
		Get
			Return ResourceManager.GetString("Caption_PivotOrValue", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Reading all eight Caption_PivotTableAnalyze getters means eight separate GetString calls.
	''' ResourceManager keeps loaded resource sets cached, so repeated reads cost a lookup rather
	''' than a reload of the resources.
	''' </summary>
	Public Shared ReadOnly Property Caption_PivotTableAnalyze() As String
		Get
			Return ResourceManager.GetString("Caption_PivotTableAnalyze", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PivotTableAnalyzeActions() As String
		Get
			Return ResourceManager.GetString("Caption_PivotTableAnalyzeActions", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PivotTableAnalyzeActiveField() As String
		Get
			Return ResourceManager.GetString("Caption_PivotTableAnalyzeActiveField", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PivotTableAnalyzeCalculations() As String
		Get
			Return ResourceManager.GetString("Caption_PivotTableAnalyzeCalculations", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PivotTableAnalyzeData() As String
		Get
			Return ResourceManager.GetString("Caption_PivotTableAnalyzeData", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PivotTableAnalyzeGroup() As String
		Get
			Return ResourceManager.GetString("Caption_PivotTableAnalyzeGroup", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PivotTableAnalyzePivotTable() As String
		Get
			Return ResourceManager.GetString("Caption_PivotTableAnalyzePivotTable", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PivotTableAnalyzeShow() As String
		Get
			Return ResourceManager.GetString("Caption_PivotTableAnalyzeShow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PivotTableDesign() As String
		Get
			Return ResourceManager.GetString("Caption_PivotTableDesign", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PivotTableDesignLayout() As String
		Get
			Return ResourceManager.GetString("Caption_PivotTableDesignLayout", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PivotTableDesignPivotTableStyleOptions() As String
		Get
			Return ResourceManager.GetString("Caption_PivotTableDesignPivotTableStyleOptions", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PivotTableDesignPivotTableStyles() As String
		Get
			Return ResourceManager.GetString("Caption_PivotTableDesignPivotTableStyles", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PivotTrueValue() As String
		Get
			Return ResourceManager.GetString("Caption_PivotTrueValue", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' With resourceCulture Nothing and the UI culture switched from en-US to de-DE between two
	''' reads, two style names built from this prefix can end up in different languages, because the
	''' getter reads anew each time.
	''' </summary>
	Public Shared ReadOnly Property Caption_PrefixPivotStyleNamePart() As String
		Get
			Return ResourceManager.GetString("Caption_PrefixPivotStyleNamePart", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_PrefixTableStyleNamePart() As String
		Get
			Return ResourceManager.GetString("Caption_PrefixTableStyleNamePart", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' The four Caption_Search getters come in pairs, ByColumns/ByRows and InFormulas/InValues. If
	''' a translated set has only one entry of a pair, one option shows translated text and the
	''' other falls back to the neutral text.
	''' </summary>
	Public Shared ReadOnly Property Caption_SearchByColumns() As String
		Get
			Return ResourceManager.GetString("Caption_SearchByColumns", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_SearchByRows() As String
		Get
			Return ResourceManager.GetString("Caption_SearchByRows", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_SearchInFormulas() As String
		Get
			Return ResourceManager.GetString("Caption_SearchInFormulas", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_SearchInValues() As String
		Get
			Return ResourceManager.GetString("Caption_SearchInValues", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_ShowValuesAsCalculation() As String
		Get
			Return ResourceManager.GetString("Caption_ShowValuesAsCalculation", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_StyleGalleryGroupCustom() As String
		Get
			Return ResourceManager.GetString("Caption_StyleGalleryGroupCustom", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_StyleGalleryGroupDataAndModel() As String
		Get
			Return ResourceManager.GetString("Caption_StyleGalleryGroupDataAndModel", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' The literal Caption_StyleGalleryGroupGoogBadAndNeutral is matched exactly as written, so the
	''' resource entry must carry that same spelling.
	''' </summary>
	Public Shared ReadOnly Property Caption_StyleGalleryGroupGoogBadAndNeutral() As String
		Get
			Return ResourceManager.GetString("Caption_StyleGalleryGroupGoogBadAndNeutral", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_StyleGalleryGroupNumberFormat() As String
		Get
			Return ResourceManager.GetString("Caption_StyleGalleryGroupNumberFormat", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_StyleGalleryGroupThemedCellStyles() As String
		Get
			Return ResourceManager.GetString("Caption_StyleGalleryGroupThemedCellStyles", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_StyleGalleryGroupTitlesAndHeadings() As String
		Get
			Return ResourceManager.GetString("Caption_StyleGalleryGroupTitlesAndHeadings", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_Subtotal_ColumnHeader() As String
		Get
			Return ResourceManager.GetString("Caption_Subtotal_ColumnHeader", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_Subtotal_Grand() As String
		Get
			Return ResourceManager.GetString("Caption_Subtotal_Grand", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Returned as plain text. This getter neither evaluates nor names a function; it only returns
	''' what the resource set stores under that key.
	''' </summary>
	Public Shared ReadOnly Property Caption_Subtotal_SumName() As String
		Get
			Return ResourceManager.GetString("Caption_Subtotal_SumName", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_TableStyleNameIsNone() As String
		Get
			Return ResourceManager.GetString("Caption_TableStyleNameIsNone", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_TableToolsDesignPage() As String
		Get
			Return ResourceManager.GetString("Caption_TableToolsDesignPage", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' The ten Caption_TimePeriod getters return labels only. No date is read or computed here, so
	''' the text depends only on the culture used for the lookup, not on the current date.
	''' </summary>
	Public Shared ReadOnly Property Caption_TimePeriod_Last7Days() As String
		Get
			' Last7Days sorts before LastMonth because digits precede letters in this ordering.
			Return ResourceManager.GetString("Caption_TimePeriod_Last7Days", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_TimePeriod_LastMonth() As String
		Get
			Return ResourceManager.GetString("Caption_TimePeriod_LastMonth", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_TimePeriod_LastWeek() As String
		Get
			Return ResourceManager.GetString("Caption_TimePeriod_LastWeek", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_TimePeriod_NextMonth() As String
		Get
			Return ResourceManager.GetString("Caption_TimePeriod_NextMonth", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_TimePeriod_NextWeek() As String
		Get
			Return ResourceManager.GetString("Caption_TimePeriod_NextWeek", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_TimePeriod_ThisMonth() As String
		Get
			Return ResourceManager.GetString("Caption_TimePeriod_ThisMonth", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_TimePeriod_ThisWeek() As String
		Get
			Return ResourceManager.GetString("Caption_TimePeriod_ThisWeek", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_TimePeriod_Today() As String
		Get
			Return ResourceManager.GetString("Caption_TimePeriod_Today", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_TimePeriod_Tomorrow() As String
		Get
			Return ResourceManager.GetString("Caption_TimePeriod_Tomorrow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_TimePeriod_Yesterday() As String
		Get
			Return ResourceManager.GetString("Caption_TimePeriod_Yesterday", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Order and type captions are separate getters: two for Bottom and Top, and three for Items,
	''' Percent and Sum. Each is a single lookup with no parameters.
	''' </summary>
	Public Shared ReadOnly Property Caption_Top10FilterOrderBottom() As String
		Get
			Return ResourceManager.GetString("Caption_Top10FilterOrderBottom", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_Top10FilterOrderTop() As String
		Get
			Return ResourceManager.GetString("Caption_Top10FilterOrderTop", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_Top10FilterTypeItems() As String
		Get
			Return ResourceManager.GetString("Caption_Top10FilterTypeItems", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_Top10FilterTypePercent() As String
		Get
			Return ResourceManager.GetString("Caption_Top10FilterTypePercent", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Caption_Top10FilterTypeSum() As String
		Get
			Return ResourceManager.GetString("Caption_Top10FilterTypeSum", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' The three CaptionXxxFunctionsGroup keys have no underscore after "Caption", and the file
	''' places them after every Caption_ key. GetString matches the full key text, so the resource
	''' entry must also have no underscore at that point.
	''' </summary>
	Public Shared ReadOnly Property CaptionAllFunctionsGroup() As String
		Get
			Return ResourceManager.GetString("CaptionAllFunctionsGroup", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CaptionDatabaseFunctionsGroup() As String
		Get
			Return ResourceManager.GetString("CaptionDatabaseFunctionsGroup", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CaptionUserDefinedFunctionsGroup() As String
		Get
			Return ResourceManager.GetString("CaptionUserDefinedFunctionsGroup", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' These getters return tooltip text per icon. No icon image is loaded here, only its string,
	''' through the same GetString call and culture as every other property.
	''' </summary>
	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_BlackCircle() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_BlackCircle", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_CircleWithOneWhiteQuarter() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_CircleWithOneWhiteQuarter", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_CircleWithThreeWhiteQuarters() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_CircleWithThreeWhiteQuarters", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_CircleWithTwoWhiteQuarters() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_CircleWithTwoWhiteQuarters", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Quantities spelled out as words sort alphabetically, not by number. So FourFilledBoxes comes
	''' before GoldStar, and OneFilledBox comes after NoIcon.
	''' </summary>
	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_FourFilledBoxes() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_FourFilledBoxes", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_GoldStar() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_GoldStar", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_GrayCircle() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_GrayCircle", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_GrayDownArrow() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_GrayDownArrow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_GrayDownInclineArrow() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_GrayDownInclineArrow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_GraySideArrow() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_GraySideArrow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_GrayUpArrow() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_GrayUpArrow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_GrayUpInclineArrow() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_GrayUpInclineArrow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_GreenCheck() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_GreenCheck", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' GreenCheck precedes GreenCheckSymbol because a key that is a prefix of another sorts first;
	''' the two remain distinct lookups.
	''' </summary>
	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_GreenCheckSymbol() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_GreenCheckSymbol", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_GreenCircle() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_GreenCircle", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_GreenFlag() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_GreenFlag", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_GreenTrafficLight() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_GreenTrafficLight", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_GreenUpArrow() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_GreenUpArrow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_GreenUpTriangle() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_GreenUpTriangle", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_HalfGoldStar() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_HalfGoldStar", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' A missing translation for NoIcon returns Nothing like any other key. It is not replaced by
	''' an empty string or by the key name.
	''' </summary>
	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_NoIcon() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_NoIcon", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_OneFilledBox() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_OneFilledBox", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_PinkCircle() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_PinkCircle", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_RedCircle() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_RedCircle", resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Any new entry added after this one must follow the same pattern: a Shared ReadOnly String
	''' getter whose literal equals a key present in the neutral resources. Otherwise, reading the
	''' property returns Nothing in every culture that lacks that key.
	''' </summary>
	Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_RedCircleWithBorder() As String
		Get
			Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_RedCircleWithBorder", resourceCulture)
		End Get
	End Property
End Class
