Partial Class uc_Excel
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim ReduceOperation297 As DevExpress.XtraBars.Ribbon.ReduceOperation = New DevExpress.XtraBars.Ribbon.ReduceOperation()
        SpreadsheetCommandBarSubItem35.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(SpreadsheetCommandBarButtonItem188), New DevExpress.XtraBars.LinkPersistInfo(SpreadsheetCommandBarButtonItem189), New DevExpress.XtraBars.LinkPersistInfo(SpreadsheetCommandBarButtonItem190), New DevExpress.XtraBars.LinkPersistInfo(SpreadsheetCommandBarButtonItem191)})
        SpreadsheetCommandBarSubItem35.Name = "SpreadsheetCommandBarSubItem35"
        SpreadsheetCommandBarButtonItem188.CommandName = "PivotTableCalculatedField"
        SpreadsheetCommandBarButtonItem188.Id = 313
        SpreadsheetCommandBarButtonItem188.Name = "SpreadsheetCommandBarButtonItem188"
        SpreadsheetCommandBarButtonItem189.CommandName = "PivotTableCalculatedItem"
        SpreadsheetCommandBarButtonItem189.Id = 314
        SpreadsheetCommandBarButtonItem189.Name = "SpreadsheetCommandBarButtonItem189"
        SpreadsheetCommandBarButtonItem190.CommandName = "PivotTableCalculatedItemSolveOrder"
        SpreadsheetCommandBarButtonItem190.Id = 315
        SpreadsheetCommandBarButtonItem190.Name = "SpreadsheetCommandBarButtonItem190"
        SpreadsheetCommandBarButtonItem191.CommandName = "PivotTableListFormulas"
        SpreadsheetCommandBarButtonItem191.Id = 316
        SpreadsheetCommandBarButtonItem191.Name = "SpreadsheetCommandBarButtonItem191"
        SpreadsheetCommandBarCheckItem34.CommandName = "FieldListPanelPivotTable"
        SpreadsheetCommandBarCheckItem34.Id = 317
        SpreadsheetCommandBarCheckItem34.Name = "SpreadsheetCommandBarCheckItem34"
        SpreadsheetCommandBarCheckItem35.CommandName = "ShowPivotTableExpandCollapseButtons"
        SpreadsheetCommandBarCheckItem35.Id = 318
        SpreadsheetCommandBarCheckItem35.Name = "SpreadsheetCommandBarCheckItem35"
        SpreadsheetCommandBarCheckItem36.CommandName = "ShowPivotTableFieldHeaders"
        SpreadsheetCommandBarCheckItem36.Id = 319
        SpreadsheetCommandBarCheckItem36.Name = "SpreadsheetCommandBarCheckItem36"
        SpreadsheetCommandBarSubItem36.CommandName = "PivotTableLayoutSubtotalsGroup"
        SpreadsheetCommandBarSubItem36.Id = 320
        SpreadsheetCommandBarSubItem36.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(SpreadsheetCommandBarButtonItem192), New DevExpress.XtraBars.LinkPersistInfo(SpreadsheetCommandBarButtonItem193), New DevExpress.XtraBars.LinkPersistInfo(SpreadsheetCommandBarButtonItem194)})
        SpreadsheetCommandBarSubItem36.Name = "SpreadsheetCommandBarSubItem36"
        SpreadsheetCommandBarButtonItem192.CommandName = "PivotTableDoNotShowSubtotals"
        SpreadsheetCommandBarButtonItem192.Id = 321
        SpreadsheetCommandBarButtonItem192.Name = "SpreadsheetCommandBarButtonItem192"
        SpreadsheetCommandBarButtonItem192.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        SpreadsheetCommandBarButtonItem193.CommandName = "PivotTableShowAllSubtotalsAtBottom"
        SpreadsheetCommandBarButtonItem193.Id = 322
        SpreadsheetCommandBarButtonItem193.Name = "SpreadsheetCommandBarButtonItem193"
        SpreadsheetCommandBarButtonItem193.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        SpreadsheetCommandBarButtonItem194.CommandName = "PivotTableShowAllSubtotalsAtTop"
        SpreadsheetCommandBarButtonItem194.Id = 323
        SpreadsheetCommandBarButtonItem194.Name = "SpreadsheetCommandBarButtonItem194"
        SpreadsheetCommandBarButtonItem194.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        SpreadsheetCommandBarSubItem37.CommandName = "PivotTableLayoutGrandTotalsGroup"
        SpreadsheetCommandBarSubItem37.Id = 324
        SpreadsheetCommandBarSubItem37.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(SpreadsheetCommandBarButtonItem195), New DevExpress.XtraBars.LinkPersistInfo(SpreadsheetCommandBarButtonItem196), New DevExpress.XtraBars.LinkPersistInfo(SpreadsheetCommandBarButtonItem197), New DevExpress.XtraBars.LinkPersistInfo(SpreadsheetCommandBarButtonItem198)})
        SpreadsheetCommandBarSubItem37.Name = "SpreadsheetCommandBarSubItem37"
        SpreadsheetCommandBarButtonItem195.CommandName = "PivotTableGrandTotalsOffRowsColumns"
        SpreadsheetCommandBarButtonItem195.Id = 325
        SpreadsheetCommandBarButtonItem195.Name = "SpreadsheetCommandBarButtonItem195"
        SpreadsheetCommandBarButtonItem195.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        SpreadsheetCommandBarButtonItem196.CommandName = "PivotTableGrandTotalsOnRowsColumns"
        SpreadsheetCommandBarButtonItem196.Id = 326
        SpreadsheetCommandBarButtonItem196.Name = "SpreadsheetCommandBarButtonItem196"
        SpreadsheetCommandBarButtonItem196.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        SpreadsheetCommandBarButtonItem197.CommandName = "PivotTableGrandTotalsOnRowsOnly"
        SpreadsheetCommandBarButtonItem197.Id = 327
        SpreadsheetCommandBarButtonItem197.Name = "SpreadsheetCommandBarButtonItem197"
        SpreadsheetCommandBarButtonItem197.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        SpreadsheetCommandBarButtonItem198.CommandName = "PivotTableGrandTotalsOnColumnsOnly"
        SpreadsheetCommandBarButtonItem198.Id = 328
        SpreadsheetCommandBarButtonItem198.Name = "SpreadsheetCommandBarButtonItem198"
        SpreadsheetCommandBarButtonItem198.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        SpreadsheetCommandBarSubItem38.CommandName = "PivotTableLayoutReportLayoutGroup"
        SpreadsheetCommandBarSubItem38.Id = 329
        SpreadsheetCommandBarSubItem38.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(SpreadsheetCommandBarButtonItem199), New DevExpress.XtraBars.LinkPersistInfo(SpreadsheetCommandBarButtonItem200), New DevExpress.XtraBars.LinkPersistInfo(SpreadsheetCommandBarButtonItem201), New DevExpress.XtraBars.LinkPersistInfo(SpreadsheetCommandBarButtonItem202), New DevExpress.XtraBars.LinkPersistInfo(SpreadsheetCommandBarButtonItem203)})
        SpreadsheetCommandBarSubItem38.Name = "SpreadsheetCommandBarSubItem38"
        SpreadsheetCommandBarButtonItem199.CommandName = "PivotTableShowCompactForm"
        SpreadsheetCommandBarButtonItem199.Id = 330
        SpreadsheetCommandBarButtonItem199.Name = "SpreadsheetCommandBarButtonItem199"
        SpreadsheetCommandBarButtonItem199.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        SpreadsheetCommandBarButtonItem200.CommandName = "PivotTableShowOutlineForm"
        SpreadsheetCommandBarButtonItem200.Id = 331
        SpreadsheetCommandBarButtonItem200.Name = "SpreadsheetCommandBarButtonItem200"
        SpreadsheetCommandBarButtonItem200.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        SpreadsheetCommandBarButtonItem201.CommandName = "PivotTableShowTabularForm"
        SpreadsheetCommandBarButtonItem201.Id = 332
        SpreadsheetCommandBarButtonItem201.Name = "SpreadsheetCommandBarButtonItem201"
        SpreadsheetCommandBarButtonItem201.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        SpreadsheetCommandBarButtonItem202.CommandName = "PivotTableRepeatAllItemLabels"
        SpreadsheetCommandBarButtonItem202.Id = 333
        SpreadsheetCommandBarButtonItem202.Name = "SpreadsheetCommandBarButtonItem202"
        SpreadsheetCommandBarButtonItem202.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        SpreadsheetCommandBarButtonItem203.CommandName = "PivotTableDoNotRepeatItemLabels"
        SpreadsheetCommandBarButtonItem203.Id = 334
        SpreadsheetCommandBarButtonItem203.Name = "SpreadsheetCommandBarButtonItem203"
        SpreadsheetCommandBarButtonItem203.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        SpreadsheetCommandBarSubItem39.CommandName = "PivotTableLayoutBlankRowsGroup"
        SpreadsheetCommandBarSubItem39.Id = 335
        SpreadsheetCommandBarSubItem39.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(SpreadsheetCommandBarButtonItem204), New DevExpress.XtraBars.LinkPersistInfo(SpreadsheetCommandBarButtonItem205)})
        SpreadsheetCommandBarSubItem39.Name = "SpreadsheetCommandBarSubItem39"
        SpreadsheetCommandBarButtonItem204.CommandName = "PivotTableInsertBlankLineEachItem"
        SpreadsheetCommandBarButtonItem204.Id = 336
        SpreadsheetCommandBarButtonItem204.Name = "SpreadsheetCommandBarButtonItem204"
        SpreadsheetCommandBarButtonItem204.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        SpreadsheetCommandBarButtonItem205.CommandName = "PivotTableRemoveBlankLineEachItem"
        SpreadsheetCommandBarButtonItem205.Id = 337
        SpreadsheetCommandBarButtonItem205.Name = "SpreadsheetCommandBarButtonItem205"
        SpreadsheetCommandBarButtonItem205.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        SpreadsheetCommandBarCheckItem37.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        SpreadsheetCommandBarCheckItem37.CommandName = "PivotTableToggleRowHeaders"
        SpreadsheetCommandBarCheckItem37.Id = 338
        SpreadsheetCommandBarCheckItem37.Name = "SpreadsheetCommandBarCheckItem37"
        SpreadsheetCommandBarCheckItem38.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        SpreadsheetCommandBarCheckItem38.CommandName = "PivotTableToggleColumnHeaders"
        SpreadsheetCommandBarCheckItem38.Id = 339
        SpreadsheetCommandBarCheckItem38.Name = "SpreadsheetCommandBarCheckItem38"
        SpreadsheetCommandBarCheckItem39.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        SpreadsheetCommandBarCheckItem39.CommandName = "PivotTableToggleBandedRows"
        SpreadsheetCommandBarCheckItem39.Id = 340
        SpreadsheetCommandBarCheckItem39.Name = "SpreadsheetCommandBarCheckItem39"
        SpreadsheetCommandBarCheckItem40.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        SpreadsheetCommandBarCheckItem40.CommandName = "PivotTableToggleBandedColumns"
        SpreadsheetCommandBarCheckItem40.Id = 341
        SpreadsheetCommandBarCheckItem40.Name = "SpreadsheetCommandBarCheckItem40"
        GalleryPivotStylesItem1.Gallery.ColumnCount = 7
        GalleryPivotStylesItem1.Gallery.DrawImageBackground = False
        GalleryPivotStylesItem1.Gallery.ImageSize = New System.Drawing.Size(65, 46)
        GalleryPivotStylesItem1.Gallery.ItemAutoSizeMode = DevExpress.XtraBars.Ribbon.Gallery.GalleryItemAutoSizeMode.None
        GalleryPivotStylesItem1.Gallery.ItemSize = New System.Drawing.Size(73, 61)
        GalleryPivotStylesItem1.Gallery.RowCount = 10
        GalleryPivotStylesItem1.Id = 342
        GalleryPivotStylesItem1.Name = "GalleryPivotStylesItem1"
        ChartToolsRibbonPageCategory1.Control = SpreadsheetControl
        ChartToolsRibbonPageCategory1.Name = "ChartToolsRibbonPageCategory1"
        ChartToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {ChartsDesignRibbonPage1, ChartsLayoutRibbonPage1, ChartsFormatRibbonPage1})
        ChartToolsRibbonPageCategory1.Visible = False
        ChartsDesignRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {ChartsDesignTypeRibbonPageGroup1, ChartsDesignDataRibbonPageGroup1, ChartsDesignLayoutsRibbonPageGroup1, ChartsDesignStylesRibbonPageGroup1, ChartsDesignLocationRibbonPageGroup1})
        ChartsDesignRibbonPage1.Name = "ChartsDesignRibbonPage1"
        ChartsDesignRibbonPage1.Visible = False
        ChartsDesignTypeRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        ChartsDesignTypeRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem168)
        ChartsDesignTypeRibbonPageGroup1.Name = "ChartsDesignTypeRibbonPageGroup1"
        ChartsDesignDataRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        ChartsDesignDataRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem169)
        ChartsDesignDataRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem170)
        ChartsDesignDataRibbonPageGroup1.Name = "ChartsDesignDataRibbonPageGroup1"
        ChartsDesignLayoutsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        ChartsDesignLayoutsRibbonPageGroup1.ItemLinks.Add(GalleryChartLayoutItem1)
        ChartsDesignLayoutsRibbonPageGroup1.Name = "ChartsDesignLayoutsRibbonPageGroup1"
        ChartsDesignStylesRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        ChartsDesignStylesRibbonPageGroup1.ItemLinks.Add(GalleryChartStyleItem1)
        ChartsDesignStylesRibbonPageGroup1.Name = "ChartsDesignStylesRibbonPageGroup1"
        ChartsDesignLocationRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        ChartsDesignLocationRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem171)
        ChartsDesignLocationRibbonPageGroup1.Name = "ChartsDesignLocationRibbonPageGroup1"
        ChartsLayoutRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {ChartsLayoutAxesRibbonPageGroup1, ChartsLayoutLabelsRibbonPageGroup1, ChartsLayoutAnalysisRibbonPageGroup1})
        ChartsLayoutRibbonPage1.Name = "ChartsLayoutRibbonPage1"
        ChartsLayoutRibbonPage1.Visible = False
        ChartsLayoutAxesRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        ChartsLayoutAxesRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem29)
        ChartsLayoutAxesRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem30)
        ChartsLayoutAxesRibbonPageGroup1.Name = "ChartsLayoutAxesRibbonPageGroup1"
        ChartsLayoutLabelsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        ChartsLayoutLabelsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonGalleryDropDownItem17)
        ChartsLayoutLabelsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem31)
        ChartsLayoutLabelsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonGalleryDropDownItem20)
        ChartsLayoutLabelsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonGalleryDropDownItem21)
        ChartsLayoutLabelsRibbonPageGroup1.Name = "ChartsLayoutLabelsRibbonPageGroup1"
        ChartsLayoutAnalysisRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        ChartsLayoutAnalysisRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonGalleryDropDownItem22)
        ChartsLayoutAnalysisRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonGalleryDropDownItem23)
        ChartsLayoutAnalysisRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonGalleryDropDownItem24)
        ChartsLayoutAnalysisRibbonPageGroup1.Name = "ChartsLayoutAnalysisRibbonPageGroup1"
        ChartsFormatRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {ChartsFormatArrangeRibbonPageGroup1})
        ChartsFormatRibbonPage1.Name = "ChartsFormatRibbonPage1"
        ChartsFormatRibbonPage1.Visible = False
        ChartsFormatArrangeRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        ChartsFormatArrangeRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem20)
        ChartsFormatArrangeRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem21)
        ChartsFormatArrangeRibbonPageGroup1.Name = "ChartsFormatArrangeRibbonPageGroup1"
        TableToolsRibbonPageCategory1.Control = SpreadsheetControl
        TableToolsRibbonPageCategory1.Name = "TableToolsRibbonPageCategory1"
        TableToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {TableToolsDesignRibbonPage1})
        TableToolsRibbonPageCategory1.Visible = False
        TableToolsDesignRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {TablePropertiesRibbonPageGroup1, TableToolsRibbonPageGroup1, TableStyleOptionsRibbonPageGroup1, TableStylesRibbonPageGroup1})
        TableToolsDesignRibbonPage1.Name = "TableToolsDesignRibbonPage1"
        TableToolsDesignRibbonPage1.Visible = False
        TablePropertiesRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        TablePropertiesRibbonPageGroup1.ItemLinks.Add(RenameTableItemCaption1)
        TablePropertiesRibbonPageGroup1.ItemLinks.Add(RenameTableItem1)
        TablePropertiesRibbonPageGroup1.Name = "TablePropertiesRibbonPageGroup1"
        TableToolsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        TableToolsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarCheckItem27)
        TableToolsRibbonPageGroup1.Name = "TableToolsRibbonPageGroup1"
        TableStyleOptionsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarCheckItem28)
        TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarCheckItem29)
        TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarCheckItem30)
        TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarCheckItem31)
        TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarCheckItem32)
        TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarCheckItem33)
        TableStyleOptionsRibbonPageGroup1.Name = "TableStyleOptionsRibbonPageGroup1"
        TableStylesRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        TableStylesRibbonPageGroup1.ItemLinks.Add(GalleryTableStylesItem1)
        TableStylesRibbonPageGroup1.Name = "TableStylesRibbonPageGroup1"
        DrawingToolsRibbonPageCategory1.Control = SpreadsheetControl
        DrawingToolsRibbonPageCategory1.Name = "DrawingToolsRibbonPageCategory1"
        DrawingToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {DrawingFormatRibbonPage1})
        DrawingToolsRibbonPageCategory1.Visible = False
        DrawingFormatRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {DrawingFormatArrangeRibbonPageGroup1})
        DrawingFormatRibbonPage1.Name = "DrawingFormatRibbonPage1"
        DrawingFormatRibbonPage1.Visible = False
        DrawingFormatArrangeRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        DrawingFormatArrangeRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem20)
        DrawingFormatArrangeRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem21)
        DrawingFormatArrangeRibbonPageGroup1.Name = "DrawingFormatArrangeRibbonPageGroup1"
        PictureToolsRibbonPageCategory1.Control = SpreadsheetControl
        PictureToolsRibbonPageCategory1.Name = "PictureToolsRibbonPageCategory1"
        PictureToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {PictureFormatRibbonPage1})
        PictureToolsRibbonPageCategory1.Visible = False
        PictureFormatRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {PictureFormatArrangeRibbonPageGroup1})
        PictureFormatRibbonPage1.Name = "PictureFormatRibbonPage1"
        PictureFormatRibbonPage1.Visible = False
        PictureFormatArrangeRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        PictureFormatArrangeRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem20)
        PictureFormatArrangeRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem21)
        PictureFormatArrangeRibbonPageGroup1.Name = "PictureFormatArrangeRibbonPageGroup1"
        PivotTableToolsRibbonPageCategory1.Control = SpreadsheetControl
        PivotTableToolsRibbonPageCategory1.Name = "PivotTableToolsRibbonPageCategory1"
        PivotTableToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {PivotTableAnalyzeRibbonPage1, PivotTableDesignRibbonPage1})
        PivotTableToolsRibbonPageCategory1.Visible = False
        PivotTableAnalyzeRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {PivotTableAnalyzePivotTableRibbonPageGroup1, PivotTableAnalyzeActiveFieldRibbonPageGroup1, PivotTableAnalyzeGroupRibbonPageGroup1, PivotTableAnalyzeDataRibbonPageGroup1, PivotTableAnalyzeActionsRibbonPageGroup1, PivotTableAnalyzeCalculationsRibbonPageGroup1, PivotTableAnalyzeShowRibbonPageGroup1})
        PivotTableAnalyzeRibbonPage1.Name = "PivotTableAnalyzeRibbonPage1"
        PivotTableAnalyzeRibbonPage1.Visible = False
        PivotTableAnalyzePivotTableRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        PivotTableAnalyzePivotTableRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem172)
        PivotTableAnalyzePivotTableRibbonPageGroup1.Name = "PivotTableAnalyzePivotTableRibbonPageGroup1"
        PivotTableAnalyzeActiveFieldRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        PivotTableAnalyzeActiveFieldRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem173)
        PivotTableAnalyzeActiveFieldRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem174)
        PivotTableAnalyzeActiveFieldRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem175)
        PivotTableAnalyzeActiveFieldRibbonPageGroup1.Name = "PivotTableAnalyzeActiveFieldRibbonPageGroup1"
        PivotTableAnalyzeGroupRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        PivotTableAnalyzeGroupRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem176)
        PivotTableAnalyzeGroupRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem177)
        PivotTableAnalyzeGroupRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem178)
        PivotTableAnalyzeGroupRibbonPageGroup1.Name = "PivotTableAnalyzeGroupRibbonPageGroup1"
        PivotTableAnalyzeDataRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        PivotTableAnalyzeDataRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem32)
        PivotTableAnalyzeDataRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem181)
        PivotTableAnalyzeDataRibbonPageGroup1.Name = "PivotTableAnalyzeDataRibbonPageGroup1"
        PivotTableAnalyzeActionsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        PivotTableAnalyzeActionsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem33)
        PivotTableAnalyzeActionsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem34)
        PivotTableAnalyzeActionsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem187)
        PivotTableAnalyzeActionsRibbonPageGroup1.Name = "PivotTableAnalyzeActionsRibbonPageGroup1"
        PivotTableAnalyzeCalculationsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        PivotTableAnalyzeCalculationsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem35)
        PivotTableAnalyzeCalculationsRibbonPageGroup1.Name = "PivotTableAnalyzeCalculationsRibbonPageGroup1"
        PivotTableAnalyzeShowRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        PivotTableAnalyzeShowRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarCheckItem34)
        PivotTableAnalyzeShowRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarCheckItem35)
        PivotTableAnalyzeShowRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarCheckItem36)
        PivotTableAnalyzeShowRibbonPageGroup1.Name = "PivotTableAnalyzeShowRibbonPageGroup1"
        PivotTableDesignRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {PivotTableDesignLayoutRibbonPageGroup1, PivotTableDesignPivotTableStyleOptionsRibbonPageGroup1, PivotTableDesignPivotTableStylesRibbonPageGroup1})
        PivotTableDesignRibbonPage1.Name = "PivotTableDesignRibbonPage1"
        PivotTableDesignRibbonPage1.Visible = False
        PivotTableDesignLayoutRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        PivotTableDesignLayoutRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem36)
        PivotTableDesignLayoutRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem37)
        PivotTableDesignLayoutRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem38)
        PivotTableDesignLayoutRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem39)
        PivotTableDesignLayoutRibbonPageGroup1.Name = "PivotTableDesignLayoutRibbonPageGroup1"
        PivotTableDesignPivotTableStyleOptionsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        PivotTableDesignPivotTableStyleOptionsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarCheckItem37)
        PivotTableDesignPivotTableStyleOptionsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarCheckItem38)
        PivotTableDesignPivotTableStyleOptionsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarCheckItem39)
        PivotTableDesignPivotTableStyleOptionsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarCheckItem40)
        PivotTableDesignPivotTableStyleOptionsRibbonPageGroup1.ItemsLayout = DevExpress.XtraBars.Ribbon.RibbonPageGroupItemsLayout.TwoRows
        PivotTableDesignPivotTableStyleOptionsRibbonPageGroup1.Name = "PivotTableDesignPivotTableStyleOptionsRibbonPageGroup1"
        PivotTableDesignPivotTableStylesRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        PivotTableDesignPivotTableStylesRibbonPageGroup1.ItemLinks.Add(GalleryPivotStylesItem1)
        PivotTableDesignPivotTableStylesRibbonPageGroup1.Name = "PivotTableDesignPivotTableStylesRibbonPageGroup1"
        FileRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {CommonRibbonPageGroup1, InfoRibbonPageGroup1})
        FileRibbonPage1.Name = "FileRibbonPage1"
        CommonRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        CommonRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem2)
        CommonRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem3)
        CommonRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem5)
        CommonRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem6)
        CommonRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem7)
        CommonRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem8)
        CommonRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem9)
        CommonRibbonPageGroup1.Name = "CommonRibbonPageGroup1"
        InfoRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        InfoRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem10)
        InfoRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem11)
        InfoRibbonPageGroup1.Name = "InfoRibbonPageGroup1"
        HomeRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {ClipboardRibbonPageGroup1, FontRibbonPageGroup1, AlignmentRibbonPageGroup1, NumberRibbonPageGroup1, StylesRibbonPageGroup1, CellsRibbonPageGroup1, EditingRibbonPageGroup1})
        HomeRibbonPage1.Name = "HomeRibbonPage1"
        ReduceOperation297.Behavior = DevExpress.XtraBars.Ribbon.ReduceOperationBehavior.UntilAvailable
        ReduceOperation297.GroupName = "StylesRibbonPageGroup1"
        ReduceOperation297.ItemLinkIndex = 2
        ReduceOperation297.ItemLinksCount = 0
        ReduceOperation297.Operation = DevExpress.XtraBars.Ribbon.ReduceOperationType.Gallery
        HomeRibbonPage1.ReduceOperations.Add(ReduceOperation297)
        ClipboardRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        ClipboardRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem12)
        ClipboardRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem13)
        ClipboardRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem14)
        ClipboardRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem15)
        ClipboardRibbonPageGroup1.Name = "ClipboardRibbonPageGroup1"
        FontRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[True]
        FontRibbonPageGroup1.ItemLinks.Add(BarButtonGroup1)
        FontRibbonPageGroup1.ItemLinks.Add(BarButtonGroup2)
        FontRibbonPageGroup1.ItemLinks.Add(BarButtonGroup3)
        FontRibbonPageGroup1.ItemLinks.Add(BarButtonGroup4)
        FontRibbonPageGroup1.Name = "FontRibbonPageGroup1"
        AlignmentRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[True]
        AlignmentRibbonPageGroup1.ItemLinks.Add(BarButtonGroup5)
        AlignmentRibbonPageGroup1.ItemLinks.Add(BarButtonGroup6)
        AlignmentRibbonPageGroup1.ItemLinks.Add(BarButtonGroup7)
        AlignmentRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarCheckItem11)
        AlignmentRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem2)
        AlignmentRibbonPageGroup1.Name = "AlignmentRibbonPageGroup1"
        NumberRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[True]
        NumberRibbonPageGroup1.ItemLinks.Add(BarButtonGroup8)
        NumberRibbonPageGroup1.ItemLinks.Add(BarButtonGroup9)
        NumberRibbonPageGroup1.ItemLinks.Add(BarButtonGroup10)
        NumberRibbonPageGroup1.Name = "NumberRibbonPageGroup1"
        StylesRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        StylesRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem7)
        StylesRibbonPageGroup1.ItemLinks.Add(GalleryFormatAsTableItem1)
        StylesRibbonPageGroup1.ItemLinks.Add(GalleryChangeStyleItem1)
        StylesRibbonPageGroup1.Name = "StylesRibbonPageGroup1"
        CellsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        CellsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem8)
        CellsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem9)
        CellsRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem11)
        CellsRibbonPageGroup1.Name = "CellsRibbonPageGroup1"
        EditingRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        EditingRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem12)
        EditingRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem13)
        EditingRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem14)
        EditingRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem15)
        EditingRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarSubItem16)
        EditingRibbonPageGroup1.Name = "EditingRibbonPageGroup1"
        InsertRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {TablesRibbonPageGroup1, IllustrationsRibbonPageGroup1, ChartsRibbonPageGroup1, LinksRibbonPageGroup1, SymbolsRibbonPageGroup1})
        InsertRibbonPage1.Name = "InsertRibbonPage1"
        TablesRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        TablesRibbonPageGroup1.ItemLinks.Add(SpreadsheetCommandBarButtonItem118)

    End Sub

End Class
