Partial Public Class DashboardWin

    Public Shared ReadOnly Property CommandFormatRuleTopBottom() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleTopBottom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleTopN() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleTopN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleTopNDescription() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleTopNDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandFormatRuleValue() As String
        Get
            Return ResourceManager.GetString("CommandFormatRuleValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGaugeShowCaptionsCaption() As String
        Get
            Return ResourceManager.GetString("CommandGaugeShowCaptionsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGaugeShowCaptionsDescription() As String
        Get
            Return ResourceManager.GetString("CommandGaugeShowCaptionsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGaugeStyleFullCircularCaption() As String
        Get
            Return ResourceManager.GetString("CommandGaugeStyleFullCircularCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGaugeStyleFullCircularDescription() As String
        Get
            Return ResourceManager.GetString("CommandGaugeStyleFullCircularDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGaugeStyleHalfCircularCaption() As String
        Get
            Return ResourceManager.GetString("CommandGaugeStyleHalfCircularCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGaugeStyleHalfCircularDescription() As String
        Get
            Return ResourceManager.GetString("CommandGaugeStyleHalfCircularDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGaugeStyleLeftQuarterCircularCaption() As String
        Get
            Return ResourceManager.GetString("CommandGaugeStyleLeftQuarterCircularCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGaugeStyleLeftQuarterCircularDescription() As String
        Get
            Return ResourceManager.GetString("CommandGaugeStyleLeftQuarterCircularDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGaugeStyleLinearHorizontalCaption() As String
        Get
            Return ResourceManager.GetString("CommandGaugeStyleLinearHorizontalCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGaugeStyleLinearHorizontalDescription() As String
        Get
            Return ResourceManager.GetString("CommandGaugeStyleLinearHorizontalDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGaugeStyleLinearVerticalCaption() As String
        Get
            Return ResourceManager.GetString("CommandGaugeStyleLinearVerticalCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGaugeStyleLinearVerticalDescription() As String
        Get
            Return ResourceManager.GetString("CommandGaugeStyleLinearVerticalDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGaugeStyleRightQuarterCircularCaption() As String
        Get
            Return ResourceManager.GetString("CommandGaugeStyleRightQuarterCircularCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGaugeStyleRightQuarterCircularDescription() As String
        Get
            Return ResourceManager.GetString("CommandGaugeStyleRightQuarterCircularDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGaugeStyleThreeFourthCircularCaption() As String
        Get
            Return ResourceManager.GetString("CommandGaugeStyleThreeFourthCircularCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGaugeStyleThreeFourthCircularDescription() As String
        Get
            Return ResourceManager.GetString("CommandGaugeStyleThreeFourthCircularDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGeoPointMapClusterizationCaption() As String
        Get
            Return ResourceManager.GetString("CommandGeoPointMapClusterizationCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGeoPointMapClusterizationDescription() As String
        Get
            Return ResourceManager.GetString("CommandGeoPointMapClusterizationDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGridAutoFitToContentsColumnWidthModeCaption() As String
        Get
            Return ResourceManager.GetString("CommandGridAutoFitToContentsColumnWidthModeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGridAutoFitToContentsColumnWidthModeDescription() As String
        Get
            Return ResourceManager.GetString("CommandGridAutoFitToContentsColumnWidthModeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGridAutoFitToGridColumnWidthModeCaption() As String
        Get
            Return ResourceManager.GetString("CommandGridAutoFitToGridColumnWidthModeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGridAutoFitToGridColumnWidthModeDescription() As String
        Get
            Return ResourceManager.GetString("CommandGridAutoFitToGridColumnWidthModeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGridBandedRowsCaption() As String
        Get
            Return ResourceManager.GetString("CommandGridBandedRowsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGridBandedRowsDescription() As String
        Get
            Return ResourceManager.GetString("CommandGridBandedRowsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGridBandedRowsDisabledDescription() As String
        Get
            Return ResourceManager.GetString("CommandGridBandedRowsDisabledDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGridColumnHeadersCaption() As String
        Get
            Return ResourceManager.GetString("CommandGridColumnHeadersCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGridColumnHeadersDescription() As String
        Get
            Return ResourceManager.GetString("CommandGridColumnHeadersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGridHorizontalLinesCaption() As String
        Get
            Return ResourceManager.GetString("CommandGridHorizontalLinesCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGridHorizontalLinesDescription() As String
        Get
            Return ResourceManager.GetString("CommandGridHorizontalLinesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGridManualGridColumnWidthModeCaption() As String
        Get
            Return ResourceManager.GetString("CommandGridManualGridColumnWidthModeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGridManualGridColumnWidthModeDescription() As String
        Get
            Return ResourceManager.GetString("CommandGridManualGridColumnWidthModeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGridMergeCellsCaption() As String
        Get
            Return ResourceManager.GetString("CommandGridMergeCellsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGridMergeCellsDescription() As String
        Get
            Return ResourceManager.GetString("CommandGridMergeCellsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGridMergeCellsDisabledDescription() As String
        Get
            Return ResourceManager.GetString("CommandGridMergeCellsDisabledDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGridVerticalLinesCaption() As String
        Get
            Return ResourceManager.GetString("CommandGridVerticalLinesCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGridVerticalLinesDescription() As String
        Get
            Return ResourceManager.GetString("CommandGridVerticalLinesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGridWordWrapCaption() As String
        Get
            Return ResourceManager.GetString("CommandGridWordWrapCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGridWordWrapDescription() As String
        Get
            Return ResourceManager.GetString("CommandGridWordWrapDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGroupIgnoreMasterFiltersCaption() As String
        Get
            Return ResourceManager.GetString("CommandGroupIgnoreMasterFiltersCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGroupIgnoreMasterFiltersDescription() As String
        Get
            Return ResourceManager.GetString("CommandGroupIgnoreMasterFiltersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGroupMasterFilterCaption() As String
        Get
            Return ResourceManager.GetString("CommandGroupMasterFilterCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandGroupMasterFilterDescription() As String
        Get
            Return ResourceManager.GetString("CommandGroupMasterFilterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandIgnoreMasterFiltersCaption() As String
        Get
            Return ResourceManager.GetString("CommandIgnoreMasterFiltersCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandIgnoreMasterFiltersDescription() As String
        Get
            Return ResourceManager.GetString("CommandIgnoreMasterFiltersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageAlignmentBottomCenterCaption() As String
        Get
            Return ResourceManager.GetString("CommandImageAlignmentBottomCenterCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageAlignmentBottomCenterDescription() As String
        Get
            Return ResourceManager.GetString("CommandImageAlignmentBottomCenterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageAlignmentBottomLeftCaption() As String
        Get
            Return ResourceManager.GetString("CommandImageAlignmentBottomLeftCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageAlignmentBottomLeftDescription() As String
        Get
            Return ResourceManager.GetString("CommandImageAlignmentBottomLeftDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageAlignmentBottomRightCaption() As String
        Get
            Return ResourceManager.GetString("CommandImageAlignmentBottomRightCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageAlignmentBottomRightDescription() As String
        Get
            Return ResourceManager.GetString("CommandImageAlignmentBottomRightDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageAlignmentCaption() As String
        Get
            Return ResourceManager.GetString("CommandImageAlignmentCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageAlignmentCenterCenterCaption() As String
        Get
            Return ResourceManager.GetString("CommandImageAlignmentCenterCenterCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageAlignmentCenterCenterDescription() As String
        Get
            Return ResourceManager.GetString("CommandImageAlignmentCenterCenterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageAlignmentCenterLeftCaption() As String
        Get
            Return ResourceManager.GetString("CommandImageAlignmentCenterLeftCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageAlignmentCenterLeftDescription() As String
        Get
            Return ResourceManager.GetString("CommandImageAlignmentCenterLeftDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageAlignmentCenterRightCaption() As String
        Get
            Return ResourceManager.GetString("CommandImageAlignmentCenterRightCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageAlignmentCenterRightDescription() As String
        Get
            Return ResourceManager.GetString("CommandImageAlignmentCenterRightDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageAlignmentTopCenterCaption() As String
        Get
            Return ResourceManager.GetString("CommandImageAlignmentTopCenterCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageAlignmentTopCenterDescription() As String
        Get
            Return ResourceManager.GetString("CommandImageAlignmentTopCenterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageAlignmentTopLeftCaption() As String
        Get
            Return ResourceManager.GetString("CommandImageAlignmentTopLeftCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageAlignmentTopLeftDescription() As String
        Get
            Return ResourceManager.GetString("CommandImageAlignmentTopLeftDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageAlignmentTopRightCaption() As String
        Get
            Return ResourceManager.GetString("CommandImageAlignmentTopRightCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageAlignmentTopRightDescription() As String
        Get
            Return ResourceManager.GetString("CommandImageAlignmentTopRightDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageImportCaption() As String
        Get
            Return ResourceManager.GetString("CommandImageImportCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageImportDescription() As String
        Get
            Return ResourceManager.GetString("CommandImageImportDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageImportRibbonCaption() As String
        Get
            Return ResourceManager.GetString("CommandImageImportRibbonCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageLoadCaption() As String
        Get
            Return ResourceManager.GetString("CommandImageLoadCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageLoadDescription() As String
        Get
            Return ResourceManager.GetString("CommandImageLoadDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageLoadRibbonCaption() As String
        Get
            Return ResourceManager.GetString("CommandImageLoadRibbonCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageSizeMode() As String
        Get
            Return ResourceManager.GetString("CommandImageSizeMode", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageSizeModeClipCaption() As String
        Get
            Return ResourceManager.GetString("CommandImageSizeModeClipCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageSizeModeClipDescription() As String
        Get
            Return ResourceManager.GetString("CommandImageSizeModeClipDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageSizeModeSqueezeCaption() As String
        Get
            Return ResourceManager.GetString("CommandImageSizeModeSqueezeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageSizeModeSqueezeDescription() As String
        Get
            Return ResourceManager.GetString("CommandImageSizeModeSqueezeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageSizeModeStretchCaption() As String
        Get
            Return ResourceManager.GetString("CommandImageSizeModeStretchCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageSizeModeStretchDescription() As String
        Get
            Return ResourceManager.GetString("CommandImageSizeModeStretchDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageSizeModeZoomCaption() As String
        Get
            Return ResourceManager.GetString("CommandImageSizeModeZoomCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandImageSizeModeZoomDescription() As String
        Get
            Return ResourceManager.GetString("CommandImageSizeModeZoomDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertBoundImageCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertBoundImageCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertBoundImageDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertBoundImageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertBubbleMapCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertBubbleMapCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertBubbleMapDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertBubbleMapDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertCardsCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertCardsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertCardsDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertCardsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertChartCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertChartCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertChartDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertChartDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertChoroplethMapCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertChoroplethMapCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertChoroplethMapDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertChoroplethMapDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertComboboxCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertComboboxCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertComboboxDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertComboboxDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertCustomItemDefaultCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertCustomItemDefaultCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertCustomItemDefaultDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertCustomItemDefaultDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertDateFilterCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertDateFilterCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertDateFilterDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertDateFilterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertFilterElementsCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertFilterElementsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertFilterElementsDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertFilterElementsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertGaugesCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertGaugesCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertGaugesDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertGaugesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertGeoPointMapCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertGeoPointMapCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertGeoPointMapDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertGeoPointMapDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertGeoPointMapsCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertGeoPointMapsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertGeoPointMapsDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertGeoPointMapsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertGridCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertGridCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertGridDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertGridDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertGroupCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertGroupCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertGroupDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertImageCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertImageCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertImageDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertImageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertImagesCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertImagesCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertImagesDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertImagesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertListBoxCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertListBoxCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertListBoxDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertListBoxDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertPieMapCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertPieMapCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertPieMapDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertPieMapDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertPiesCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertPiesCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertPiesDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertPiesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertPivotCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertPivotCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertPivotDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertPivotDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertRangeFilterCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertRangeFilterCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertRangeFilterDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertRangeFilterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertScatterChartCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertScatterChartCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertScatterChartDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertScatterChartDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertTabContainerCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertTabContainerCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertTabContainerDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertTabContainerDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertTextBoxCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertTextBoxCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertTextBoxDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertTextBoxDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertTreemapCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertTreemapCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertTreemapDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertTreemapDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertTreeViewCaption() As String
        Get
            Return ResourceManager.GetString("CommandInsertTreeViewCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandInsertTreeViewDescription() As String
        Get
            Return ResourceManager.GetString("CommandInsertTreeViewDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandListBoxCheckedTypeCaption() As String
        Get
            Return ResourceManager.GetString("CommandListBoxCheckedTypeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandListBoxCheckedTypeDescription() As String
        Get
            Return ResourceManager.GetString("CommandListBoxCheckedTypeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandListBoxRadioTypeCaption() As String
        Get
            Return ResourceManager.GetString("CommandListBoxRadioTypeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandListBoxRadioTypeDescription() As String
        Get
            Return ResourceManager.GetString("CommandListBoxRadioTypeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandManageMongoDBQueriesCaption() As String
        Get
            Return ResourceManager.GetString("CommandManageMongoDBQueriesCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandManageMongoDBQueriesDescription() As String
        Get
            Return ResourceManager.GetString("CommandManageMongoDBQueriesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapAfricaCaption() As String
        Get
            Return ResourceManager.GetString("CommandMapAfricaCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapAfricaDescription() As String
        Get
            Return ResourceManager.GetString("CommandMapAfricaDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapAsiaCaption() As String
        Get
            Return ResourceManager.GetString("CommandMapAsiaCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapAsiaDescription() As String
        Get
            Return ResourceManager.GetString("CommandMapAsiaDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapCanadaCaption() As String
        Get
            Return ResourceManager.GetString("CommandMapCanadaCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapCanadaDescription() As String
        Get
            Return ResourceManager.GetString("CommandMapCanadaDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapDefaultShapefileCaption() As String
        Get
            Return ResourceManager.GetString("CommandMapDefaultShapefileCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapDefaultShapefileDescription() As String
        Get
            Return ResourceManager.GetString("CommandMapDefaultShapefileDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapEuropeCaption() As String
        Get
            Return ResourceManager.GetString("CommandMapEuropeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapEuropeDescription() As String
        Get
            Return ResourceManager.GetString("CommandMapEuropeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapFullExtentCaption() As String
        Get
            Return ResourceManager.GetString("CommandMapFullExtentCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapFullExtentDescription() As String
        Get
            Return ResourceManager.GetString("CommandMapFullExtentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapImportCaption() As String
        Get
            Return ResourceManager.GetString("CommandMapImportCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapImportDescription() As String
        Get
            Return ResourceManager.GetString("CommandMapImportDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapImportRibbonCaption() As String
        Get
            Return ResourceManager.GetString("CommandMapImportRibbonCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapInitialExtentCaption() As String
        Get
            Return ResourceManager.GetString("CommandMapInitialExtentCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapInitialExtentDescription() As String
        Get
            Return ResourceManager.GetString("CommandMapInitialExtentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapLegendPositionCaption() As String
        Get
            Return ResourceManager.GetString("CommandMapLegendPositionCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapLegendPositionDescription() As String
        Get
            Return ResourceManager.GetString("CommandMapLegendPositionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapLoadCaption() As String
        Get
            Return ResourceManager.GetString("CommandMapLoadCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapLoadDescription() As String
        Get
            Return ResourceManager.GetString("CommandMapLoadDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapLoadRibbonCaption() As String
        Get
            Return ResourceManager.GetString("CommandMapLoadRibbonCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapLockNavigationCaption() As String
        Get
            Return ResourceManager.GetString("CommandMapLockNavigationCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapLockNavigationDescription() As String
        Get
            Return ResourceManager.GetString("CommandMapLockNavigationDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapNorthAmericaCaption() As String
        Get
            Return ResourceManager.GetString("CommandMapNorthAmericaCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapNorthAmericaDescription() As String
        Get
            Return ResourceManager.GetString("CommandMapNorthAmericaDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapShapeTitleAttributeCaption() As String
        Get
            Return ResourceManager.GetString("CommandMapShapeTitleAttributeCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapShapeTitleAttributeDescription() As String
        Get
            Return ResourceManager.GetString("CommandMapShapeTitleAttributeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapShowLegendCaption() As String
        Get
            Return ResourceManager.GetString("CommandMapShowLegendCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapShowLegendDescription() As String
        Get
            Return ResourceManager.GetString("CommandMapShowLegendDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapSouthAmericaCaption() As String
        Get
            Return ResourceManager.GetString("CommandMapSouthAmericaCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapSouthAmericaDescription() As String
        Get
            Return ResourceManager.GetString("CommandMapSouthAmericaDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapUSACaption() As String
        Get
            Return ResourceManager.GetString("CommandMapUSACaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapUSADescription() As String
        Get
            Return ResourceManager.GetString("CommandMapUSADescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapWorldCountriesCaption() As String
        Get
            Return ResourceManager.GetString("CommandMapWorldCountriesCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMapWorldCountriesDescription() As String
        Get
            Return ResourceManager.GetString("CommandMapWorldCountriesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMultipleMasterFilterCaption() As String
        Get
            Return ResourceManager.GetString("CommandMultipleMasterFilterCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMultipleMasterFilterDescription() As String
        Get
            Return ResourceManager.GetString("CommandMultipleMasterFilterDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMultipleMasterFilterDisabledDescription() As String
        Get
            Return ResourceManager.GetString("CommandMultipleMasterFilterDisabledDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandMultiSelect() As String
        Get
            Return ResourceManager.GetString("CommandMultiSelect", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandNewDashboardCaption() As String
        Get
            Return ResourceManager.GetString("CommandNewDashboardCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandNewDashboardDescription() As String
        Get
            Return ResourceManager.GetString("CommandNewDashboardDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandNewDataSourceCaption() As String
        Get
            Return ResourceManager.GetString("CommandNewDataSourceCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandNewDataSourceDescription() As String
        Get
            Return ResourceManager.GetString("CommandNewDataSourceDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandNoneCalculation() As String
        Get
            Return ResourceManager.GetString("CommandNoneCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandNumericFormat() As String
        Get
            Return ResourceManager.GetString("CommandNumericFormat", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandOpenDashboardCaption() As String
        Get
            Return ResourceManager.GetString("CommandOpenDashboardCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandOpenDashboardDescription() As String
        Get
            Return ResourceManager.GetString("CommandOpenDashboardDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPercentageDifferenceCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPercentageDifferenceCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPercentOfTotalCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPercentOfTotalCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommandPieDifferenceAlongArgumentsCalculation() As String
        Get
            Return ResourceManager.GetString("CommandPieDifferenceAlongArgumentsCalculation", resourceCulture)
        End Get
    End Property
End Class
