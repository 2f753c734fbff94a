
'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
Partial Public Class XtraCharts
    
    Public Shared ReadOnly Property CmdCreatePyramidSideBySideFullStackedBar3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreatePyramidSideBySideFullStackedBar3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreatePyramidSideBySideStackedBar3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreatePyramidSideBySideStackedBar3DChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreatePyramidSideBySideStackedBar3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreatePyramidSideBySideStackedBar3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreatePyramidStackedBar3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreatePyramidStackedBar3DChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreatePyramidStackedBar3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreatePyramidStackedBar3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRadarAreaChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateRadarAreaChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRadarAreaChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateRadarAreaChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRadarLineChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateRadarLineChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRadarLineChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateRadarLineChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRadarPointChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateRadarPointChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRadarPointChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateRadarPointChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRadarRangeAreaChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateRadarRangeAreaChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRadarRangeAreaChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateRadarRangeAreaChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRangeArea3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateRangeArea3DChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRangeArea3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateRangeArea3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRangeAreaChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateRangeAreaChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRangeAreaChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateRangeAreaChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRangeBarChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateRangeBarChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRangeBarChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateRangeBarChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRotatedBarChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateRotatedBarChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRotatedBarChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateRotatedBarChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRotatedBarChartPlaceHolderDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateRotatedBarChartPlaceHolderDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRotatedBarChartPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateRotatedBarChartPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRotatedFullStackedBarChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateRotatedFullStackedBarChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRotatedFullStackedBarChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateRotatedFullStackedBarChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRotatedSideBySideFullStackedBarChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateRotatedSideBySideFullStackedBarChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRotatedSideBySideFullStackedBarChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateRotatedSideBySideFullStackedBarChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRotatedSideBySideStackedBarChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateRotatedSideBySideStackedBarChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRotatedSideBySideStackedBarChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateRotatedSideBySideStackedBarChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRotatedStackedBarChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateRotatedStackedBarChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateRotatedStackedBarChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateRotatedStackedBarChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateScatterLineChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateScatterLineChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateScatterLineChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateScatterLineChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateScatterPolarLineChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateScatterPolarLineChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateScatterPolarLineChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateScatterPolarLineChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateScatterRadarLineChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateScatterRadarLineChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateScatterRadarLineChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateScatterRadarLineChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateSideBySideFullStackedBar3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateSideBySideFullStackedBar3DChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateSideBySideFullStackedBar3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateSideBySideFullStackedBar3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateSideBySideFullStackedBarChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateSideBySideFullStackedBarChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateSideBySideFullStackedBarChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateSideBySideFullStackedBarChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateSideBySideGanttChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateSideBySideGanttChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateSideBySideGanttChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateSideBySideGanttChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateSideBySideRangeBarChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateSideBySideRangeBarChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateSideBySideRangeBarChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateSideBySideRangeBarChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateSideBySideStackedBar3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateSideBySideStackedBar3DChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateSideBySideStackedBar3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateSideBySideStackedBar3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateSideBySideStackedBarChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateSideBySideStackedBarChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateSideBySideStackedBarChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateSideBySideStackedBarChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateSpline3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateSpline3DChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateSpline3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateSpline3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateSplineArea3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateSplineArea3DChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateSplineArea3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateSplineArea3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateSplineAreaChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateSplineAreaChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateSplineAreaChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateSplineAreaChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateSplineChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateSplineChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateSplineChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateSplineChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStackedArea3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateStackedArea3DChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStackedArea3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateStackedArea3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStackedAreaChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateStackedAreaChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStackedAreaChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateStackedAreaChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStackedBar3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateStackedBar3DChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStackedBar3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateStackedBar3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStackedBarChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateStackedBarChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStackedBarChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateStackedBarChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStackedLine3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateStackedLine3DChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStackedLine3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateStackedLine3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStackedLineChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateStackedLineChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStackedLineChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateStackedLineChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStackedSplineArea3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateStackedSplineArea3DChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStackedSplineArea3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateStackedSplineArea3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStackedSplineAreaChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateStackedSplineAreaChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStackedSplineAreaChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateStackedSplineAreaChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStackedStepAreaChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateStackedStepAreaChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStackedStepAreaChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateStackedStepAreaChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStepArea3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateStepArea3DChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStepArea3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateStepArea3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStepAreaChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateStepAreaChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStepAreaChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateStepAreaChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStepLine3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateStepLine3DChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStepLine3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateStepLine3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStepLineChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateStepLineChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStepLineChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateStepLineChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStockChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateStockChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateStockChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateStockChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateWaterfallChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateWaterfallChartDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdCreateWaterfallChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateWaterfallChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdDisableIndicatorInteractionPlaceHolderDescription() As String
        Get
            Return ResourceManager.GetString("CmdDisableIndicatorInteractionPlaceHolderDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdDisableIndicatorInteractionPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdDisableIndicatorInteractionPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdDrawFibonacciArcsIndicatorPlaceHolderDescription() As String
        Get
            Return ResourceManager.GetString("CmdDrawFibonacciArcsIndicatorPlaceHolderDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdDrawFibonacciArcsIndicatorPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdDrawFibonacciArcsIndicatorPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdDrawFibonacciFansIndicatorPlaceHolderDescription() As String
        Get
            Return ResourceManager.GetString("CmdDrawFibonacciFansIndicatorPlaceHolderDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdDrawFibonacciFansIndicatorPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdDrawFibonacciFansIndicatorPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdDrawFibonacciRetracementIndicatorPlaceHolderDescription() As String
        Get
            Return ResourceManager.GetString("CmdDrawFibonacciRetracementIndicatorPlaceHolderDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdDrawFibonacciRetracementIndicatorPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdDrawFibonacciRetracementIndicatorPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdDrawTrendLineIndicatorPlaceHolderDescription() As String
        Get
            Return ResourceManager.GetString("CmdDrawTrendLineIndicatorPlaceHolderDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdDrawTrendLineIndicatorPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdDrawTrendLineIndicatorPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdEmptyDescription() As String
        Get
            Return ResourceManager.GetString("CmdEmptyDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdEmptyMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdEmptyMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportPlaceHolderDescription() As String
        Get
            Return ResourceManager.GetString("CmdExportPlaceHolderDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdExportPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToBMPDescription() As String
        Get
            Return ResourceManager.GetString("CmdExportToBMPDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToBMPMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdExportToBMPMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToGIFDescription() As String
        Get
            Return ResourceManager.GetString("CmdExportToGIFDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToGIFMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdExportToGIFMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToHTMLDescription() As String
        Get
            Return ResourceManager.GetString("CmdExportToHTMLDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToHTMLMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdExportToHTMLMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToImagePlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdExportToImagePlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToJPEGDescription() As String
        Get
            Return ResourceManager.GetString("CmdExportToJPEGDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToJPEGMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdExportToJPEGMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToMHTDescription() As String
        Get
            Return ResourceManager.GetString("CmdExportToMHTDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToMHTMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdExportToMHTMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToPDFDescription() As String
        Get
            Return ResourceManager.GetString("CmdExportToPDFDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToPDFMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdExportToPDFMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToPNGDescription() As String
        Get
            Return ResourceManager.GetString("CmdExportToPNGDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToPNGMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdExportToPNGMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToRTFDescription() As String
        Get
            Return ResourceManager.GetString("CmdExportToRTFDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToRTFMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdExportToRTFMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToTIFFDescription() As String
        Get
            Return ResourceManager.GetString("CmdExportToTIFFDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToTIFFMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdExportToTIFFMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToXLSDescription() As String
        Get
            Return ResourceManager.GetString("CmdExportToXLSDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToXLSMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdExportToXLSMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToXLSXDescription() As String
        Get
            Return ResourceManager.GetString("CmdExportToXLSXDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdExportToXLSXMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdExportToXLSXMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdFinancialGroupPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdFinancialGroupPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdFunnelGroupPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdFunnelGroupPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdGanttGroupPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdGanttGroupPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdIncompatibleScaleTypeNote() As String
        Get
            Return ResourceManager.GetString("CmdIncompatibleScaleTypeNote", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdLine2DGroupPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdLine2DGroupPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdLine3DGroupPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdLine3DGroupPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdLoadTemplateDescription() As String
        Get
            Return ResourceManager.GetString("CmdLoadTemplateDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdLoadTemplateMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdLoadTemplateMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdPie2DGroupPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdPie2DGroupPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdPie3DGroupPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdPie3DGroupPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdPointGroupPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdPointGroupPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdPolarGroupPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdPolarGroupPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdPrintDescription() As String
        Get
            Return ResourceManager.GetString("CmdPrintDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdPrintMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdPrintMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdPrintPreviewDescription() As String
        Get
            Return ResourceManager.GetString("CmdPrintPreviewDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdPrintPreviewMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdPrintPreviewMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdRadarGroupPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdRadarGroupPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdRangeGroupPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdRangeGroupPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdRemoveIndicatorPlaceHolderDescription() As String
        Get
            Return ResourceManager.GetString("CmdRemoveIndicatorPlaceHolderDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdRemoveIndicatorPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdRemoveIndicatorPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdRunDesignerDescription() As String
        Get
            Return ResourceManager.GetString("CmdRunDesignerDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdRunDesignerMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdRunDesignerMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdRunWizardDescription() As String
        Get
            Return ResourceManager.GetString("CmdRunWizardDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdRunWizardMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdRunWizardMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdSaveAsTemplateDescription() As String
        Get
            Return ResourceManager.GetString("CmdSaveAsTemplateDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdSaveAsTemplateMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdSaveAsTemplateMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdSelectAxisMeasureUnitPlaceHolderDescription() As String
        Get
            Return ResourceManager.GetString("CmdSelectAxisMeasureUnitPlaceHolderDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdSelectAxisMeasureUnitPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdSelectAxisMeasureUnitPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdSelectPeriodPlaceHolderDescription() As String
        Get
            Return ResourceManager.GetString("CmdSelectPeriodPlaceHolderDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdSelectPeriodPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdSelectPeriodPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdSelectSeriesPlaceHolderDescription() As String
        Get
            Return ResourceManager.GetString("CmdSelectSeriesPlaceHolderDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CmdSelectSeriesPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdSelectSeriesPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ColumnAnnotations() As String
        Get
            Return ResourceManager.GetString("ColumnAnnotations", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ColumnColor() As String
        Get
            Return ResourceManager.GetString("ColumnColor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ColumnLinks() As String
        Get
            Return ResourceManager.GetString("ColumnLinks", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ColumnOutliers() As String
        Get
            Return ResourceManager.GetString("ColumnOutliers", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ConstantLinePrefix() As String
        Get
            Return ResourceManager.GetString("ConstantLinePrefix", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CrosshairLabelFreePosition() As String
        Get
            Return ResourceManager.GetString("CrosshairLabelFreePosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CrosshairLabelMousePosition() As String
        Get
            Return ResourceManager.GetString("CrosshairLabelMousePosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomAxisLabelPrefix() As String
        Get
            Return ResourceManager.GetString("CustomAxisLabelPrefix", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomLegendItemPrefix() As String
        Get
            Return ResourceManager.GetString("CustomLegendItemPrefix", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DefaultAnnotation() As String
        Get
            Return ResourceManager.GetString("DefaultAnnotation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DefaultChartTitle() As String
        Get
            Return ResourceManager.GetString("DefaultChartTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DefaultConstantLineTitleOnAddingFromToolbox() As String
        Get
            Return ResourceManager.GetString("DefaultConstantLineTitleOnAddingFromToolbox", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DefaultDataFilterName() As String
        Get
            Return ResourceManager.GetString("DefaultDataFilterName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DefaultLegend() As String
        Get
            Return ResourceManager.GetString("DefaultLegend", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DefaultMaxValue() As String
        Get
            Return ResourceManager.GetString("DefaultMaxValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DefaultMinValue() As String
        Get
            Return ResourceManager.GetString("DefaultMinValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DefaultPaneName() As String
        Get
            Return ResourceManager.GetString("DefaultPaneName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DefaultPaneTitle() As String
        Get
            Return ResourceManager.GetString("DefaultPaneTitle", resourceCulture)
        End Get
    End Property
End Class
