Option Strict On
Option Explicit On


Partial Public Class XtraSpreadsheet

    Public Shared ReadOnly Property MenuCmd_InsertChartPyramidStackedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartPyramidStackedDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartRadar() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartRadar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartRadarCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartRadarCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartRadarCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartRadarCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartRadarDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartRadarDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartRadarFilled() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartRadarFilled", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartRadarFilledDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartRadarFilledDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartRadarWithMarkers() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartRadarWithMarkers", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartRadarWithMarkersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartRadarWithMarkersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartScatterCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartScatterCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartScatterCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartScatterCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartScatterLines() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartScatterLines", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartScatterLinesAndMarkers() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartScatterLinesAndMarkers", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartScatterLinesAndMarkersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartScatterLinesAndMarkersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartScatterLinesDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartScatterLinesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartScatterMarkers() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartScatterMarkers", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartScatterMarkersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartScatterMarkersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartScatterSmoothLines() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartScatterSmoothLines", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartScatterSmoothLinesAndMarkers() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartScatterSmoothLinesAndMarkers", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartScatterSmoothLinesAndMarkersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartScatterSmoothLinesAndMarkersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartScatterSmoothLinesDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartScatterSmoothLinesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartStackedArea() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartStackedArea", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartStackedArea3D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartStackedArea3D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartStackedArea3DDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartStackedArea3DDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartStackedAreaDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartStackedAreaDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartStackedLine() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartStackedLine", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartStackedLineDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartStackedLineDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartStackedLineWithMarkers() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartStackedLineWithMarkers", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartStackedLineWithMarkersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartStackedLineWithMarkersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartStatisticCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartStatisticCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartStatisticCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartStatisticCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartStockCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartStockCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartStockCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartStockCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartStockHighLowClose() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartStockHighLowClose", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartStockHighLowCloseDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartStockHighLowCloseDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartStockOpenHighLowClose() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartStockOpenHighLowClose", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartStockOpenHighLowCloseDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartStockOpenHighLowCloseDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartStockVolumeHighLowClose() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartStockVolumeHighLowClose", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartStockVolumeHighLowCloseDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartStockVolumeHighLowCloseDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartStockVolumeOpenHighLowClose() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartStockVolumeOpenHighLowClose", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartStockVolumeOpenHighLowCloseDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartStockVolumeOpenHighLowCloseDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartSunburst() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartSunburst", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartSunburstCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartSunburstCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartSunburstCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartSunburstCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartSunburstDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartSunburstDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartTreemap() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartTreemap", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartTreemapCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartTreemapCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartTreemapCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartTreemapCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartTreemapDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartTreemapDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartWaterfall() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartWaterfall", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartWaterfallCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartWaterfallCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartWaterfallCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartWaterfallCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartWaterfallDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartWaterfallDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertDefinedName() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertDefinedName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertDefinedNameCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertDefinedNameCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertDefinedNameCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertDefinedNameCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertDefinedNameDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertDefinedNameDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertPivotTable() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertPivotTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertPivotTableDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertPivotTableDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSheet() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSheet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSheetColumns() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSheetColumns", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSheetColumnsContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSheetColumnsContextMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSheetColumnsContextMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSheetColumnsContextMenuItemDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSheetColumnsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSheetColumnsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSheetContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSheetContextMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSheetContextMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSheetContextMenuItemDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSheetDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSheetDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSheetRows() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSheetRows", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSheetRowsContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSheetRowsContextMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSheetRowsContextMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSheetRowsContextMenuItemDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertSheetRowsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertSheetRowsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTable() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableCellsCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableCellsCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableCellsCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableCellsCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableColumnsToTheLeft() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableColumnsToTheLeft", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableColumnsToTheLeftContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableColumnsToTheLeftContextMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableColumnsToTheLeftDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableColumnsToTheLeftDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableColumnToTheRight() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableColumnToTheRight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableColumnToTheRightContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableColumnToTheRightContextMenuItem", resourceCulture)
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

    Public Shared ReadOnly Property MenuCmd_InsertTableRowBelow() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableRowBelow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableRowBelowContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableRowBelowContextMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableRowBelowDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableRowBelowDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableRowsAbove() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableRowsAbove", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableRowsAboveContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableRowsAboveContextMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertTableRowsAboveDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertTableRowsAboveDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeAddDataSourceCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeAddDataSourceCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeAddDataSourceCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeAddDataSourceCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeDocumentsModeCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeDocumentsModeCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeDocumentsModeCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeDocumentsModeCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeHorizontalModeCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeHorizontalModeCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeHorizontalModeCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeHorizontalModeCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeManageDataSourceCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeManageDataSourceCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeManageDataSourceCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeManageDataSourceCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeManageDataSourcesCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeManageDataSourcesCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeManageQueriesCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeManageQueriesCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeManageRelationsCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeManageRelationsCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeManageRelationsCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeManageRelationsCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeManageRelationsCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeManageRelationsCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeOneDocumentModeCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeOneDocumentModeCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeOneDocumentModeCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeOneDocumentModeCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeOneSheetModeCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeOneSheetModeCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeOneSheetModeCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeOneSheetModeCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeOrientationCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeOrientationCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeOrientationCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeOrientationCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergePreviewCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergePreviewCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergePreviewCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergePreviewCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeResetFilterCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeResetFilterCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeResetFilterCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeResetFilterCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeResetRangeCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeResetRangeCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeResetRangeCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeResetRangeCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSelectDataMemberCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSelectDataMemberCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSelectDataMemberCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSelectDataMemberCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSelectDataSourceCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSelectDataSourceCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSelectDataSourceCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSelectDataSourceCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSetDetailDataMemberCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSetDetailDataMemberCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSetDetailDataMemberCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSetDetailDataMemberCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSetDetailLevelCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSetDetailLevelCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSetDetailLevelCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSetDetailLevelCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSetDetailRangeCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSetDetailRangeCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSetDetailRangeCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSetDetailRangeCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSetFilterCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSetFilterCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSetFilterCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSetFilterCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSetFooterRangeCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSetFooterRangeCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSetFooterRangeCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSetFooterRangeCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSetGroupCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSetGroupCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSetGroupCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSetGroupCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSetGroupFooterCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSetGroupFooterCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSetGroupFooterCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSetGroupFooterCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSetGroupHeaderCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSetGroupHeaderCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSetGroupHeaderCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSetGroupHeaderCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSetHeaderRangeCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSetHeaderRangeCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeSetHeaderRangeCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeSetHeaderRangeCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeShowRangesCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeShowRangesCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeShowRangesCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeShowRangesCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeVerticalModeCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeVerticalModeCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MailMergeVerticalModeCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MailMergeVerticalModeCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MaxInfoStatusBarCommandCaptionPart() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MaxInfoStatusBarCommandCaptionPart", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MaxInfoStatusBarCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MaxInfoStatusBarCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MinInfoStatusBarCommandCaptionPart() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MinInfoStatusBarCommandCaptionPart", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MinInfoStatusBarCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MinInfoStatusBarCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ModifyChartLayout() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ModifyChartLayout", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ModifyChartLayoutDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ModifyChartLayoutDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ModifyChartStyle() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ModifyChartStyle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ModifyChartStyleDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ModifyChartStyleDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveChart() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveChart", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveChartContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveChartContextMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveChartDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveChartDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveOrCopySheet() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveOrCopySheet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveOrCopySheetContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveOrCopySheetContextMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveOrCopySheetContextMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveOrCopySheetContextMenuItemDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MoveOrCopySheetDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MoveOrCopySheetDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MovePivotFieldReference() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MovePivotFieldReference", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MovePivotFieldReferenceDown() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MovePivotFieldReferenceDown", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MovePivotFieldReferenceToBeginning() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MovePivotFieldReferenceToBeginning", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MovePivotFieldReferenceToColumns() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MovePivotFieldReferenceToColumns", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MovePivotFieldReferenceToEnd() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MovePivotFieldReferenceToEnd", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MovePivotFieldReferenceToLeft() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MovePivotFieldReferenceToLeft", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_MovePivotFieldReferenceToRight() As String
        Get
            Return ResourceManager.GetString("MenuCmd_MovePivotFieldReferenceToRight", resourceCulture)
        End Get
    End Property

End Class
