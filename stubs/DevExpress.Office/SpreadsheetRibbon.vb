' Stand-in for the spreadsheet's ribbon items, groups, pages and categories (uc_Excel's ribbon): plain ribbon items that keep their settings; commands are not run.
Namespace DevExpress.XtraSpreadsheet.UI

    ''' <summary>An item of the spreadsheet ribbon holding an editor (font name, size, number format, table name).</summary>
    Public Class SpreadsheetBarEditItem
        Inherits DevExpress.XtraBars.BarItem
        Public Property Edit As DevExpress.XtraEditors.Repository.RepositoryItem
        Public Property EditValue As Object
        Public Property EditWidth As Integer
        Public Property CommandName As String
    End Class

    Public Class SpreadsheetGallery
        Public Property ColumnCount As Integer = 1
        Public Property RowCount As Integer = 1
        Public Property MinimumColumnCount As Integer
        Public Property DrawImageBackground As Boolean = True
        Public Property ImageSize As Size
        Public Property ItemSize As Size
        Public Property ItemAutoSizeMode As DevExpress.XtraBars.Ribbon.Gallery.GalleryItemAutoSizeMode
        Public Property ShowItemText As Boolean
        Public ReadOnly Property Groups As New List(Of DevExpress.XtraBars.Ribbon.GalleryItemGroup)
    End Class

    ''' <summary>A ribbon item showing a gallery of styles or layouts.</summary>
    Public Class SpreadsheetGalleryBarItem
        Inherits DevExpress.XtraBars.BarItem
        Public ReadOnly Property Gallery As New SpreadsheetGallery()
        Public Property CommandName As String
    End Class

    ''' <summary>Ties the ribbon's items to a spreadsheet control.</summary>
    Public Class SpreadsheetBarController
        Inherits Component
        ''' <summary>
        ''' Only stored here. The library's controller uses this control to keep its bar items'
        ''' enabled and checked states in step with the spreadsheet; this stub never does, so the
        ''' items keep whatever state they were given.
        ''' </summary>
        Public Property Control As DevExpress.XtraSpreadsheet.SpreadsheetControl
        Public ReadOnly Property BarItems As New List(Of DevExpress.XtraBars.BarItem)
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
    End Class

    Public Class SpreadsheetCommandBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem
        Public Property CommandName As String
        Public Property ButtonGroupTag As String
    End Class

    Public Class SpreadsheetCommandBarButtonGalleryDropDownItem
        Inherits DevExpress.XtraBars.BarButtonItem
        Public Property CommandName As String
    End Class

    Public Class SpreadsheetCommandBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem
        Public Property CommandName As String
        Public Property ButtonGroupTag As String
        Public Property CaptionDependOnUnits As Boolean
    End Class

    Public Class SpreadsheetCommandBarSubItem
        Inherits DevExpress.XtraBars.BarSubItem
        Public Property CommandName As String
        Public Property ButtonGroupTag As String
    End Class

    Public Class SpreadsheetCommandGalleryItem
        Inherits DevExpress.XtraBars.Ribbon.GalleryItem
        Public Property CommandName As String
        Public Property AlwaysUpdateDescription As Boolean
        Public Property CaptionAsValue As Boolean
        Public Property IsEmptyHint As Boolean
        Public Property Hint As String
        Public Property Enabled As Boolean = True
    End Class

    Public Class SpreadsheetCommandGalleryItemGroup
        Inherits DevExpress.XtraBars.Ribbon.GalleryItemGroup
        Public Property CommandName As String
    End Class

    Public Class AlignmentRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class ArrangeRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class CellsRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class ChangeBorderLineColorItem
        Inherits SpreadsheetCommandBarButtonItem
    End Class

    Public Class ChangeBorderLineStyleItem
        Inherits SpreadsheetCommandBarButtonItem
    End Class

    Public Class ChangeCellFillColorItem
        Inherits SpreadsheetCommandBarButtonItem
    End Class

    Public Class ChangeFontColorItem
        Inherits SpreadsheetCommandBarButtonItem
    End Class

    Public Class ChangeFontNameItem
        Inherits SpreadsheetBarEditItem
    End Class

    Public Class ChangeFontSizeItem
        Inherits SpreadsheetBarEditItem
    End Class

    Public Class ChangeNumberFormatItem
        Inherits SpreadsheetBarEditItem
    End Class

    Public Class ChangeSheetTabColorItem
        Inherits SpreadsheetCommandBarButtonItem
    End Class

    Public Class ChangesRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class ChartToolsRibbonPageCategory
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageCategory
        Public Property Control As DevExpress.XtraSpreadsheet.SpreadsheetControl
    End Class

    Public Class ChartsDesignDataRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class ChartsDesignLayoutsRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class ChartsDesignLocationRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class ChartsDesignRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

    Public Class ChartsDesignStylesRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class ChartsDesignTypeRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class ChartsFormatArrangeRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class ChartsFormatRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

    Public Class ChartsLayoutAnalysisRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class ChartsLayoutAxesRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class ChartsLayoutLabelsRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class ChartsLayoutRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

    Public Class ChartsRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class ClipboardRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class CommentsRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class CommonRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class DataRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

    Public Class DataToolsRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class DefinedNameListItem
        Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class DrawingFormatArrangeRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class DrawingFormatRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

    Public Class DrawingToolsRibbonPageCategory
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageCategory
        Public Property Control As DevExpress.XtraSpreadsheet.SpreadsheetControl
    End Class

    Public Class EditingRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class FileRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

    Public Class FontRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class FormulaAuditingRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class FormulaCalculationRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class FormulaDefinedNamesRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class FormulasRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

    Public Class FunctionLibraryRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class FunctionsCompatibilityItem
        Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class FunctionsDateAndTimeItem
        Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class FunctionsEngineeringItem
        Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class FunctionsFinancialItem
        Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class FunctionsInformationItem
        Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class FunctionsLogicalItem
        Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class FunctionsLookupAndReferenceItem
        Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class FunctionsMathAndTrigonometryItem
        Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class FunctionsStatisticalItem
        Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class FunctionsTextItem
        Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class FunctionsWebItem
        Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class GalleryChangeStyleItem
        Inherits SpreadsheetGalleryBarItem
    End Class

    Public Class GalleryChartLayoutItem
        Inherits SpreadsheetGalleryBarItem
    End Class

    Public Class GalleryChartStyleItem
        Inherits SpreadsheetGalleryBarItem
    End Class

    Public Class GalleryFormatAsTableItem
        Inherits SpreadsheetGalleryBarItem
    End Class

    Public Class GalleryPivotStylesItem
        Inherits SpreadsheetGalleryBarItem
    End Class

    Public Class GalleryTableStylesItem
        Inherits SpreadsheetGalleryBarItem
    End Class

    Public Class HomeRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

    Public Class IllustrationsRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class InfoRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class InsertRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

    Public Class LinksRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class NumberRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class OutlineRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class PageLayoutRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

    Public Class PageSetupPaperKindItem
        Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class PageSetupPrintRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class PageSetupRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class PageSetupShowRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class PictureFormatArrangeRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class PictureFormatRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

    Public Class PictureToolsRibbonPageCategory
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageCategory
        Public Property Control As DevExpress.XtraSpreadsheet.SpreadsheetControl
    End Class

    Public Class PivotTableAnalyzeActionsRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class PivotTableAnalyzeActiveFieldRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class PivotTableAnalyzeCalculationsRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class PivotTableAnalyzeDataRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class PivotTableAnalyzeGroupRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class PivotTableAnalyzePivotTableRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class PivotTableAnalyzeRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

    Public Class PivotTableAnalyzeShowRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class PivotTableDesignLayoutRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class PivotTableDesignPivotTableStyleOptionsRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class PivotTableDesignPivotTableStylesRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class PivotTableDesignRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

    Public Class PivotTableToolsRibbonPageCategory
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageCategory
        Public Property Control As DevExpress.XtraSpreadsheet.SpreadsheetControl
    End Class

    Public Class RenameTableItem
        Inherits SpreadsheetBarEditItem
    End Class

    Public Class RenameTableItemCaption
        Inherits DevExpress.XtraBars.BarStaticItem
    End Class

    Public Class ReviewRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

    Public Class ShowRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class SortAndFilterRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class StylesRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class SymbolsRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class TablePropertiesRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class TableStyleOptionsRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class TableStylesRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class TableToolsDesignRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

    Public Class TableToolsRibbonPageCategory
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageCategory
        Public Property Control As DevExpress.XtraSpreadsheet.SpreadsheetControl
    End Class

    Public Class TableToolsRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class TablesRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class ViewRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

    Public Class WindowRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

    Public Class ZoomRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

End Namespace

Namespace DevExpress.XtraSpreadsheet.Design
    Public Class RepositoryItemSpreadsheetFontSizeEdit
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Public Property Control As DevExpress.XtraSpreadsheet.SpreadsheetControl
    End Class
End Namespace
