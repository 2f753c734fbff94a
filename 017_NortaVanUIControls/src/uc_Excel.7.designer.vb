Partial Class uc_Excel
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim GalleryItemGroup43 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup
        Dim GalleryItem148 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem
        Dim GalleryItem149 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem
        Dim GalleryItem150 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem
        Dim GalleryItem151 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem
        Dim GalleryItem152 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem
        Dim GalleryItem153 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem
        Dim GalleryItem154 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem
        Dim GalleryItem155 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem
        Dim GalleryItem156 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem
        Dim GalleryItem157 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem
        Dim GalleryItem158 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem
        Dim GalleryItem159 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem
        Dim GalleryItem160 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem
        Dim GalleryItem161 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem
        Dim SpreadsheetCommandGalleryItemGroup5 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup
        Dim SpreadsheetCommandGalleryItem99 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem100 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem101 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem102 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem103 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem104 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem105 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem106 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem107 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem108 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem109 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem110 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItemGroup6 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup
        Dim SpreadsheetCommandGalleryItem111 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem112 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem113 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem114 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem115 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem116 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem117 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItemGroup7 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup
        Dim SpreadsheetCommandGalleryItem118 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem119 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem120 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem121 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem122 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItemGroup8 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup
        Dim SpreadsheetCommandGalleryItem123 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem124 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem125 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItemGroup9 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup
        Dim SpreadsheetCommandGalleryItem126 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem127 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem128 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem129 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem130 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItemGroup10 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup
        Dim SpreadsheetCommandGalleryItem131 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem132 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem133 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItemGroup11 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup
        Dim SpreadsheetCommandGalleryItem134 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem135 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem136 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem137 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItemGroup12 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup
        Dim SpreadsheetCommandGalleryItem138 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem139 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem140 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem141 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItemGroup13 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup
        Dim SpreadsheetCommandGalleryItem142 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem143 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem144 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem145 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItemGroup14 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup
        Dim SpreadsheetCommandGalleryItem146 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem147 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem148 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem149 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItemGroup15 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup
        Dim SpreadsheetCommandGalleryItem150 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem151 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem152 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem153 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem154 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem155 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItemGroup16 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup
        Dim SpreadsheetCommandGalleryItem156 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItemGroup17 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup
        Dim SpreadsheetCommandGalleryItem157 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem158 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItemGroup18 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup
        Dim SpreadsheetCommandGalleryItem159 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem160 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItemGroup19 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup
        Dim SpreadsheetCommandGalleryItem161 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        Dim SpreadsheetCommandGalleryItem162 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem
        '
        'TablesRibbonPageGroup1
        '
        Me.TablesRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem124)
        Me.TablesRibbonPageGroup1.Name = "TablesRibbonPageGroup1"
        '
        'IllustrationsRibbonPageGroup1
        '
        Me.IllustrationsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.False
        Me.IllustrationsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem125)
        Me.IllustrationsRibbonPageGroup1.Name = "IllustrationsRibbonPageGroup1"
        '
        'ChartsRibbonPageGroup1
        '
        Me.ChartsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.False
        Me.ChartsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem4)
        Me.ChartsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem5)
        Me.ChartsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem6)
        Me.ChartsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem7)
        Me.ChartsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem8)
        Me.ChartsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem9)
        Me.ChartsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem10)
        Me.ChartsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem11)
        Me.ChartsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem12)
        Me.ChartsRibbonPageGroup1.Name = "ChartsRibbonPageGroup1"
        '
        'LinksRibbonPageGroup1
        '
        Me.LinksRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.False
        Me.LinksRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem126)
        Me.LinksRibbonPageGroup1.Name = "LinksRibbonPageGroup1"
        '
        'SymbolsRibbonPageGroup1
        '
        Me.SymbolsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.False
        Me.SymbolsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem127)
        Me.SymbolsRibbonPageGroup1.Name = "SymbolsRibbonPageGroup1"
        '
        'PageLayoutRibbonPage1
        '
        Me.PageLayoutRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.PageSetupRibbonPageGroup1, Me.PageSetupShowRibbonPageGroup1, Me.PageSetupPrintRibbonPageGroup1, Me.ArrangeRibbonPageGroup1})
        Me.PageLayoutRibbonPage1.Name = "PageLayoutRibbonPage1"
        '
        'PageSetupRibbonPageGroup1
        '
        Me.PageSetupRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.True
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem17)
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem18)
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.PageSetupPaperKindItem1)
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem19)
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem132)
        Me.PageSetupRibbonPageGroup1.Name = "PageSetupRibbonPageGroup1"
        '
        'PageSetupShowRibbonPageGroup1
        '
        Me.PageSetupShowRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.False
        Me.PageSetupShowRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem20)
        Me.PageSetupShowRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem21)
        Me.PageSetupShowRibbonPageGroup1.Name = "PageSetupShowRibbonPageGroup1"
        '
        'PageSetupPrintRibbonPageGroup1
        '
        Me.PageSetupPrintRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.True
        Me.PageSetupPrintRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem22)
        Me.PageSetupPrintRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem23)
        Me.PageSetupPrintRibbonPageGroup1.Name = "PageSetupPrintRibbonPageGroup1"
        '
        'ArrangeRibbonPageGroup1
        '
        Me.ArrangeRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.False
        Me.ArrangeRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem20)
        Me.ArrangeRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem21)
        Me.ArrangeRibbonPageGroup1.Name = "ArrangeRibbonPageGroup1"
        '
        'FormulasRibbonPage1
        '
        Me.FormulasRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.FunctionLibraryRibbonPageGroup1, Me.FormulaDefinedNamesRibbonPageGroup1, Me.FormulaAuditingRibbonPageGroup1, Me.FormulaCalculationRibbonPageGroup1})
        Me.FormulasRibbonPage1.Name = "FormulasRibbonPage1"
        '
        'FunctionLibraryRibbonPageGroup1
        '
        Me.FunctionLibraryRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.False
        Me.FunctionLibraryRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem22)
        Me.FunctionLibraryRibbonPageGroup1.ItemLinks.Add(Me.FunctionsFinancialItem1)
        Me.FunctionLibraryRibbonPageGroup1.ItemLinks.Add(Me.FunctionsLogicalItem1)
        Me.FunctionLibraryRibbonPageGroup1.ItemLinks.Add(Me.FunctionsTextItem1)
        Me.FunctionLibraryRibbonPageGroup1.ItemLinks.Add(Me.FunctionsDateAndTimeItem1)
        Me.FunctionLibraryRibbonPageGroup1.ItemLinks.Add(Me.FunctionsLookupAndReferenceItem1)
        Me.FunctionLibraryRibbonPageGroup1.ItemLinks.Add(Me.FunctionsMathAndTrigonometryItem1)
        Me.FunctionLibraryRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem23)
        Me.FunctionLibraryRibbonPageGroup1.Name = "FunctionLibraryRibbonPageGroup1"
        '
        'FormulaDefinedNamesRibbonPageGroup1
        '
        Me.FormulaDefinedNamesRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.False
        Me.FormulaDefinedNamesRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem137)
        Me.FormulaDefinedNamesRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem138)
        Me.FormulaDefinedNamesRibbonPageGroup1.ItemLinks.Add(Me.DefinedNameListItem1)
        Me.FormulaDefinedNamesRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem139)
        Me.FormulaDefinedNamesRibbonPageGroup1.Name = "FormulaDefinedNamesRibbonPageGroup1"
        '
        'FormulaAuditingRibbonPageGroup1
        '
        Me.FormulaAuditingRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.False
        Me.FormulaAuditingRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem24)
        Me.FormulaAuditingRibbonPageGroup1.Name = "FormulaAuditingRibbonPageGroup1"
        '
        'FormulaCalculationRibbonPageGroup1
        '
        Me.FormulaCalculationRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.False
        Me.FormulaCalculationRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem24)
        Me.FormulaCalculationRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem140)
        Me.FormulaCalculationRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem141)
        Me.FormulaCalculationRibbonPageGroup1.Name = "FormulaCalculationRibbonPageGroup1"
        '
        'DataRibbonPage1
        '
        Me.DataRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.SortAndFilterRibbonPageGroup1, Me.DataToolsRibbonPageGroup1, Me.OutlineRibbonPageGroup1})
        Me.DataRibbonPage1.Name = "DataRibbonPage1"
        '
        'SortAndFilterRibbonPageGroup1
        '
        Me.SortAndFilterRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.False
        Me.SortAndFilterRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem107)
        Me.SortAndFilterRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem108)
        Me.SortAndFilterRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem14)
        Me.SortAndFilterRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem109)
        Me.SortAndFilterRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem110)
        Me.SortAndFilterRibbonPageGroup1.Name = "SortAndFilterRibbonPageGroup1"
        '
        'DataToolsRibbonPageGroup1
        '
        Me.DataToolsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.False
        Me.DataToolsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem25)
        Me.DataToolsRibbonPageGroup1.Name = "DataToolsRibbonPageGroup1"
        '
        'OutlineRibbonPageGroup1
        '
        Me.OutlineRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.True
        Me.OutlineRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem26)
        Me.OutlineRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem27)
        Me.OutlineRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem149)
        Me.OutlineRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem150)
        Me.OutlineRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem151)
        Me.OutlineRibbonPageGroup1.Name = "OutlineRibbonPageGroup1"
        '
        'ReviewRibbonPage1
        '
        Me.ReviewRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.CommentsRibbonPageGroup1, Me.ChangesRibbonPageGroup1})
        Me.ReviewRibbonPage1.Name = "ReviewRibbonPage1"
        '
        'CommentsRibbonPageGroup1
        '
        Me.CommentsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.False
        Me.CommentsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem152)
        Me.CommentsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem153)
        Me.CommentsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem154)
        Me.CommentsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem155)
        Me.CommentsRibbonPageGroup1.Name = "CommentsRibbonPageGroup1"
        '
        'ChangesRibbonPageGroup1
        '
        Me.ChangesRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.False
        Me.ChangesRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem90)
        Me.ChangesRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem156)
        Me.ChangesRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem157)
        Me.ChangesRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem158)
        Me.ChangesRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem159)
        Me.ChangesRibbonPageGroup1.Name = "ChangesRibbonPageGroup1"
        '
        'ViewRibbonPage1
        '
        Me.ViewRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ShowRibbonPageGroup1, Me.ZoomRibbonPageGroup1, Me.WindowRibbonPageGroup1})
        Me.ViewRibbonPage1.Name = "ViewRibbonPage1"
        '
        'ShowRibbonPageGroup1
        '
        Me.ShowRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.False
        Me.ShowRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem20)
        Me.ShowRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem21)
        Me.ShowRibbonPageGroup1.Name = "ShowRibbonPageGroup1"
        '
        'ZoomRibbonPageGroup1
        '
        Me.ZoomRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.False
        Me.ZoomRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem160)
        Me.ZoomRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem161)
        Me.ZoomRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem162)
        Me.ZoomRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem163)
        Me.ZoomRibbonPageGroup1.Name = "ZoomRibbonPageGroup1"
        '
        'WindowRibbonPageGroup1
        '
        Me.WindowRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.False
        Me.WindowRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem28)
        Me.WindowRibbonPageGroup1.Name = "WindowRibbonPageGroup1"
        '
        'CommandBarGalleryDropDown25
        '
        Me.CommandBarGalleryDropDown25.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown25.Gallery.ColumnCount = 1
        Me.CommandBarGalleryDropDown25.Gallery.DrawImageBackground = False
        GalleryItem148.Tag = DevExpress.Export.Xl.XlBorderLineStyle.None
        GalleryItem149.Tag = DevExpress.Export.Xl.XlBorderLineStyle.Thin
        GalleryItem150.Tag = DevExpress.Export.Xl.XlBorderLineStyle.Hair
        GalleryItem151.Tag = DevExpress.Export.Xl.XlBorderLineStyle.Dotted
        GalleryItem152.Tag = DevExpress.Export.Xl.XlBorderLineStyle.Dashed
        GalleryItem153.Tag = DevExpress.Export.Xl.XlBorderLineStyle.DashDot
        GalleryItem154.Tag = DevExpress.Export.Xl.XlBorderLineStyle.DashDotDot
        GalleryItem155.Tag = DevExpress.Export.Xl.XlBorderLineStyle.Double
        GalleryItem156.Tag = DevExpress.Export.Xl.XlBorderLineStyle.Medium
        GalleryItem157.Tag = DevExpress.Export.Xl.XlBorderLineStyle.MediumDashed
        GalleryItem158.Tag = DevExpress.Export.Xl.XlBorderLineStyle.MediumDashDot
        GalleryItem159.Tag = DevExpress.Export.Xl.XlBorderLineStyle.MediumDashDotDot
        GalleryItem160.Tag = DevExpress.Export.Xl.XlBorderLineStyle.SlantDashDot
        GalleryItem161.Tag = DevExpress.Export.Xl.XlBorderLineStyle.Thick
        GalleryItemGroup43.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem148, GalleryItem149, GalleryItem150, GalleryItem151, GalleryItem152, GalleryItem153, GalleryItem154, GalleryItem155, GalleryItem156, GalleryItem157, GalleryItem158, GalleryItem159, GalleryItem160, GalleryItem161})
        Me.CommandBarGalleryDropDown25.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup43})
        Me.CommandBarGalleryDropDown25.Gallery.ImageSize = New System.Drawing.Size(65, 46)
        Me.CommandBarGalleryDropDown25.Gallery.ItemAutoSizeMode = DevExpress.XtraBars.Ribbon.Gallery.GalleryItemAutoSizeMode.None
        Me.CommandBarGalleryDropDown25.Gallery.ItemSize = New System.Drawing.Size(136, 26)
        Me.CommandBarGalleryDropDown25.Gallery.RowCount = 14
        Me.CommandBarGalleryDropDown25.Gallery.ShowGroupCaption = False
        Me.CommandBarGalleryDropDown25.Gallery.ShowItemText = True
        Me.CommandBarGalleryDropDown25.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown25.Manager = Nothing
        Me.CommandBarGalleryDropDown25.Name = "CommandBarGalleryDropDown25"
        '
        'CommandBarGalleryDropDown27
        '
        Me.CommandBarGalleryDropDown27.Gallery.AllowFilter = False
        SpreadsheetCommandGalleryItemGroup5.CommandName = "ConditionalFormattingColorScalesCommandGroup"
        SpreadsheetCommandGalleryItem99.CommandName = "ConditionalFormattingColorScaleGreenYellowRed"
        SpreadsheetCommandGalleryItem100.CommandName = "ConditionalFormattingColorScaleRedYellowGreen"
        SpreadsheetCommandGalleryItem101.CommandName = "ConditionalFormattingColorScaleGreenWhiteRed"
        SpreadsheetCommandGalleryItem102.CommandName = "ConditionalFormattingColorScaleRedWhiteGreen"
        SpreadsheetCommandGalleryItem103.CommandName = "ConditionalFormattingColorScaleBlueWhiteRed"
        SpreadsheetCommandGalleryItem104.CommandName = "ConditionalFormattingColorScaleRedWhiteBlue"
        SpreadsheetCommandGalleryItem105.CommandName = "ConditionalFormattingColorScaleWhiteRed"
        SpreadsheetCommandGalleryItem106.CommandName = "ConditionalFormattingColorScaleRedWhite"
        SpreadsheetCommandGalleryItem107.CommandName = "ConditionalFormattingColorScaleGreenWhite"
        SpreadsheetCommandGalleryItem108.CommandName = "ConditionalFormattingColorScaleWhiteGreen"
        SpreadsheetCommandGalleryItem109.CommandName = "ConditionalFormattingColorScaleGreenYellow"
        SpreadsheetCommandGalleryItem110.CommandName = "ConditionalFormattingColorScaleYellowGreen"
        SpreadsheetCommandGalleryItemGroup5.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem99, SpreadsheetCommandGalleryItem100, SpreadsheetCommandGalleryItem101, SpreadsheetCommandGalleryItem102, SpreadsheetCommandGalleryItem103, SpreadsheetCommandGalleryItem104, SpreadsheetCommandGalleryItem105, SpreadsheetCommandGalleryItem106, SpreadsheetCommandGalleryItem107, SpreadsheetCommandGalleryItem108, SpreadsheetCommandGalleryItem109, SpreadsheetCommandGalleryItem110})
        Me.CommandBarGalleryDropDown27.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup5})
        Me.CommandBarGalleryDropDown27.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown27.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown27.Manager = Nothing
        Me.CommandBarGalleryDropDown27.Name = "CommandBarGalleryDropDown27"
        '
        'CommandBarGalleryDropDown28
        '
        Me.CommandBarGalleryDropDown28.Gallery.AllowFilter = False
        SpreadsheetCommandGalleryItemGroup6.CommandName = "ConditionalFormattingIconSetsDirectionalCommandGroup"
        SpreadsheetCommandGalleryItem111.CommandName = "ConditionalFormattingIconSetArrows3Colored"
        SpreadsheetCommandGalleryItem112.CommandName = "ConditionalFormattingIconSetArrows3Grayed"
        SpreadsheetCommandGalleryItem113.CommandName = "ConditionalFormattingIconSetArrows4Colored"
        SpreadsheetCommandGalleryItem114.CommandName = "ConditionalFormattingIconSetArrows4Grayed"
        SpreadsheetCommandGalleryItem115.CommandName = "ConditionalFormattingIconSetArrows5Colored"
        SpreadsheetCommandGalleryItem116.CommandName = "ConditionalFormattingIconSetArrows5Grayed"
        SpreadsheetCommandGalleryItem117.CommandName = "ConditionalFormattingIconSetTriangles3"
        SpreadsheetCommandGalleryItemGroup6.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem111, SpreadsheetCommandGalleryItem112, SpreadsheetCommandGalleryItem113, SpreadsheetCommandGalleryItem114, SpreadsheetCommandGalleryItem115, SpreadsheetCommandGalleryItem116, SpreadsheetCommandGalleryItem117})
        SpreadsheetCommandGalleryItemGroup7.CommandName = "ConditionalFormattingIconSetsShapesCommandGroup"
        SpreadsheetCommandGalleryItem118.CommandName = "ConditionalFormattingIconSetTrafficLights3"
        SpreadsheetCommandGalleryItem119.CommandName = "ConditionalFormattingIconSetTrafficLights3Rimmed"
        SpreadsheetCommandGalleryItem120.CommandName = "ConditionalFormattingIconSetTrafficLights4"
        SpreadsheetCommandGalleryItem121.CommandName = "ConditionalFormattingIconSetSigns3"
        SpreadsheetCommandGalleryItem122.CommandName = "ConditionalFormattingIconSetRedToBlack"
        SpreadsheetCommandGalleryItemGroup7.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem118, SpreadsheetCommandGalleryItem119, SpreadsheetCommandGalleryItem120, SpreadsheetCommandGalleryItem121, SpreadsheetCommandGalleryItem122})
        SpreadsheetCommandGalleryItemGroup8.CommandName = "ConditionalFormattingIconSetsIndicatorsCommandGroup"
        SpreadsheetCommandGalleryItem123.CommandName = "ConditionalFormattingIconSetSymbols3Circled"
        SpreadsheetCommandGalleryItem124.CommandName = "ConditionalFormattingIconSetSymbols3"
        SpreadsheetCommandGalleryItem125.CommandName = "ConditionalFormattingIconSetFlags3"
        SpreadsheetCommandGalleryItemGroup8.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem123, SpreadsheetCommandGalleryItem124, SpreadsheetCommandGalleryItem125})
        SpreadsheetCommandGalleryItemGroup9.CommandName = "ConditionalFormattingIconSetsRatingsCommandGroup"
        SpreadsheetCommandGalleryItem126.CommandName = "ConditionalFormattingIconSetStars3"
        SpreadsheetCommandGalleryItem127.CommandName = "ConditionalFormattingIconSetRatings4"
        SpreadsheetCommandGalleryItem128.CommandName = "ConditionalFormattingIconSetRatings5"
        SpreadsheetCommandGalleryItem129.CommandName = "ConditionalFormattingIconSetQuarters5"
        SpreadsheetCommandGalleryItem130.CommandName = "ConditionalFormattingIconSetBoxes5"
        SpreadsheetCommandGalleryItemGroup9.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem126, SpreadsheetCommandGalleryItem127, SpreadsheetCommandGalleryItem128, SpreadsheetCommandGalleryItem129, SpreadsheetCommandGalleryItem130})
        Me.CommandBarGalleryDropDown28.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup6, SpreadsheetCommandGalleryItemGroup7, SpreadsheetCommandGalleryItemGroup8, SpreadsheetCommandGalleryItemGroup9})
        Me.CommandBarGalleryDropDown28.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown28.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown28.Manager = Nothing
        Me.CommandBarGalleryDropDown28.Name = "CommandBarGalleryDropDown28"
        '
        'CommandBarGalleryDropDown29
        '
        Me.CommandBarGalleryDropDown29.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown29.Gallery.ColumnCount = 7
        Me.CommandBarGalleryDropDown29.Gallery.DrawImageBackground = False
        Me.CommandBarGalleryDropDown29.Gallery.ItemAutoSizeMode = DevExpress.XtraBars.Ribbon.Gallery.GalleryItemAutoSizeMode.None
        Me.CommandBarGalleryDropDown29.Gallery.ItemSize = New System.Drawing.Size(73, 58)
        Me.CommandBarGalleryDropDown29.Gallery.RowCount = 10
        Me.CommandBarGalleryDropDown29.Manager = Nothing
        Me.CommandBarGalleryDropDown29.Name = "CommandBarGalleryDropDown29"
        '
        'CommandBarGalleryDropDown30
        '
        Me.CommandBarGalleryDropDown30.Gallery.AllowFilter = False
        SpreadsheetCommandGalleryItemGroup10.CommandName = "InsertChartColumn2DCommandGroup"
        SpreadsheetCommandGalleryItem131.CommandName = "InsertChartColumnClustered2D"
        SpreadsheetCommandGalleryItem132.CommandName = "InsertChartColumnStacked2D"
        SpreadsheetCommandGalleryItem133.CommandName = "InsertChartColumnPercentStacked2D"
        SpreadsheetCommandGalleryItemGroup10.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem131, SpreadsheetCommandGalleryItem132, SpreadsheetCommandGalleryItem133})
        SpreadsheetCommandGalleryItemGroup11.CommandName = "InsertChartColumn3DCommandGroup"
        SpreadsheetCommandGalleryItem134.CommandName = "InsertChartColumnClustered3D"
        SpreadsheetCommandGalleryItem135.CommandName = "InsertChartColumnStacked3D"
        SpreadsheetCommandGalleryItem136.CommandName = "InsertChartColumnPercentStacked3D"
        SpreadsheetCommandGalleryItem137.CommandName = "InsertChartColumn3D"
        SpreadsheetCommandGalleryItemGroup11.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem134, SpreadsheetCommandGalleryItem135, SpreadsheetCommandGalleryItem136, SpreadsheetCommandGalleryItem137})
        SpreadsheetCommandGalleryItemGroup12.CommandName = "InsertChartCylinderCommandGroup"
        SpreadsheetCommandGalleryItem138.CommandName = "InsertChartCylinderClustered"
        SpreadsheetCommandGalleryItem139.CommandName = "InsertChartCylinderStacked"
        SpreadsheetCommandGalleryItem140.CommandName = "InsertChartCylinderPercentStacked"
        SpreadsheetCommandGalleryItem141.CommandName = "InsertChartCylinder"
        SpreadsheetCommandGalleryItemGroup12.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem138, SpreadsheetCommandGalleryItem139, SpreadsheetCommandGalleryItem140, SpreadsheetCommandGalleryItem141})
        SpreadsheetCommandGalleryItemGroup13.CommandName = "InsertChartConeCommandGroup"
        SpreadsheetCommandGalleryItem142.CommandName = "InsertChartConeClustered"
        SpreadsheetCommandGalleryItem143.CommandName = "InsertChartConeStacked"
        SpreadsheetCommandGalleryItem144.CommandName = "InsertChartConePercentStacked"
        SpreadsheetCommandGalleryItem145.CommandName = "InsertChartCone"
        SpreadsheetCommandGalleryItemGroup13.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem142, SpreadsheetCommandGalleryItem143, SpreadsheetCommandGalleryItem144, SpreadsheetCommandGalleryItem145})
        SpreadsheetCommandGalleryItemGroup14.CommandName = "InsertChartPyramidCommandGroup"
        SpreadsheetCommandGalleryItem146.CommandName = "InsertChartPyramidClustered"
        SpreadsheetCommandGalleryItem147.CommandName = "InsertChartPyramidStacked"
        SpreadsheetCommandGalleryItem148.CommandName = "InsertChartPyramidPercentStacked"
        SpreadsheetCommandGalleryItem149.CommandName = "InsertChartPyramid"
        SpreadsheetCommandGalleryItemGroup14.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem146, SpreadsheetCommandGalleryItem147, SpreadsheetCommandGalleryItem148, SpreadsheetCommandGalleryItem149})
        Me.CommandBarGalleryDropDown30.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup10, SpreadsheetCommandGalleryItemGroup11, SpreadsheetCommandGalleryItemGroup12, SpreadsheetCommandGalleryItemGroup13, SpreadsheetCommandGalleryItemGroup14})
        Me.CommandBarGalleryDropDown30.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown30.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown30.Manager = Nothing
        Me.CommandBarGalleryDropDown30.Name = "CommandBarGalleryDropDown30"
        '
        'CommandBarGalleryDropDown31
        '
        Me.CommandBarGalleryDropDown31.Gallery.AllowFilter = False
        SpreadsheetCommandGalleryItemGroup15.CommandName = "InsertChartLine2DCommandGroup"
        SpreadsheetCommandGalleryItem150.CommandName = "InsertChartLine"
        SpreadsheetCommandGalleryItem151.CommandName = "InsertChartStackedLine"
        SpreadsheetCommandGalleryItem152.CommandName = "InsertChartPercentStackedLine"
        SpreadsheetCommandGalleryItem153.CommandName = "InsertChartLineWithMarkers"
        SpreadsheetCommandGalleryItem154.CommandName = "InsertChartStackedLineWithMarkers"
        SpreadsheetCommandGalleryItem155.CommandName = "InsertChartPercentStackedLineWithMarkers"
        SpreadsheetCommandGalleryItemGroup15.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem150, SpreadsheetCommandGalleryItem151, SpreadsheetCommandGalleryItem152, SpreadsheetCommandGalleryItem153, SpreadsheetCommandGalleryItem154, SpreadsheetCommandGalleryItem155})
        SpreadsheetCommandGalleryItemGroup16.CommandName = "InsertChartLine3DCommandGroup"
        SpreadsheetCommandGalleryItem156.CommandName = "InsertChartLine3D"
        SpreadsheetCommandGalleryItemGroup16.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem156})
        Me.CommandBarGalleryDropDown31.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup15, SpreadsheetCommandGalleryItemGroup16})
        Me.CommandBarGalleryDropDown31.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown31.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown31.Manager = Nothing
        Me.CommandBarGalleryDropDown31.Name = "CommandBarGalleryDropDown31"
        '
        'CommandBarGalleryDropDown32
        '
        Me.CommandBarGalleryDropDown32.Gallery.AllowFilter = False
        SpreadsheetCommandGalleryItemGroup17.CommandName = "InsertChartPie2DCommandGroup"
        SpreadsheetCommandGalleryItem157.CommandName = "InsertChartPie2D"
        SpreadsheetCommandGalleryItem158.CommandName = "InsertChartPieExploded2D"
        SpreadsheetCommandGalleryItemGroup17.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem157, SpreadsheetCommandGalleryItem158})
        SpreadsheetCommandGalleryItemGroup18.CommandName = "InsertChartPie3DCommandGroup"
        SpreadsheetCommandGalleryItem159.CommandName = "InsertChartPie3D"
        SpreadsheetCommandGalleryItem160.CommandName = "InsertChartPieExploded3D"
        SpreadsheetCommandGalleryItemGroup18.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem159, SpreadsheetCommandGalleryItem160})
        SpreadsheetCommandGalleryItemGroup19.CommandName = "InsertChartDoughnut2DCommandGroup"
        SpreadsheetCommandGalleryItem161.CommandName = "InsertChartDoughnut2D"
        SpreadsheetCommandGalleryItem162.CommandName = "InsertChartDoughnutExploded2D"
        SpreadsheetCommandGalleryItemGroup19.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem161, SpreadsheetCommandGalleryItem162})
        Me.CommandBarGalleryDropDown32.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup17, SpreadsheetCommandGalleryItemGroup18, SpreadsheetCommandGalleryItemGroup19})
        Me.CommandBarGalleryDropDown32.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown32.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown32.Manager = Nothing
        Me.CommandBarGalleryDropDown32.Name = "CommandBarGalleryDropDown32"
        '
        'CommandBarGalleryDropDown33
        '
        Me.CommandBarGalleryDropDown33.Gallery.AllowFilter = False
    End Sub

End Class
