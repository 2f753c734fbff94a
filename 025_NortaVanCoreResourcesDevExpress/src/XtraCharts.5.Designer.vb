Option Strict On
Option Explicit On


'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
Partial Public Class XtraCharts
    
    Public Shared ReadOnly Property MsgUnregisterGroupError() As String
        Get
            Return ResourceManager.GetString("MsgUnregisterGroupError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgUnregisterPageError() As String
        Get
            Return ResourceManager.GetString("MsgUnregisterPageError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgUnsupportedDateTimeScaleModeForGanttDiagram() As String
        Get
            Return ResourceManager.GetString("MsgUnsupportedDateTimeScaleModeForGanttDiagram", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgUnsupportedDateTimeScaleModeWithScrollingZooming() As String
        Get
            Return ResourceManager.GetString("MsgUnsupportedDateTimeScaleModeWithScrollingZooming", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgUnsupportedResolveOverlappingMode() As String
        Get
            Return ResourceManager.GetString("MsgUnsupportedResolveOverlappingMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgUnsupportedResolveOverlappingModeInStackedBarTotalLabel() As String
        Get
            Return ResourceManager.GetString("MsgUnsupportedResolveOverlappingModeInStackedBarTotalLabel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgUnsupportedTopNOptions() As String
        Get
            Return ResourceManager.GetString("MsgUnsupportedTopNOptions", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgUnsupportedValueLevel() As String
        Get
            Return ResourceManager.GetString("MsgUnsupportedValueLevel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgUnsupportedWorkdaysForWorkdaysOptions() As String
        Get
            Return ResourceManager.GetString("MsgUnsupportedWorkdaysForWorkdaysOptions", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgValueMustBeGreaterThenZero() As String
        Get
            Return ResourceManager.GetString("MsgValueMustBeGreaterThenZero", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgWebInvalidHeightUnit() As String
        Get
            Return ResourceManager.GetString("MsgWebInvalidHeightUnit", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgWebInvalidWidthUnit() As String
        Get
            Return ResourceManager.GetString("MsgWebInvalidWidthUnit", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgWizardAbstractPageType() As String
        Get
            Return ResourceManager.GetString("MsgWizardAbstractPageType", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgWizardIncorrectBasePageType() As String
        Get
            Return ResourceManager.GetString("MsgWizardIncorrectBasePageType", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgWizardNonUniqueGroupName() As String
        Get
            Return ResourceManager.GetString("MsgWizardNonUniqueGroupName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgWizardNonUniquePageType() As String
        Get
            Return ResourceManager.GetString("MsgWizardNonUniquePageType", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property OpenFileDialogAllFiles() As String
        Get
            Return ResourceManager.GetString("OpenFileDialogAllFiles", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property OpenFileDialogImageFiles() As String
        Get
            Return ResourceManager.GetString("OpenFileDialogImageFiles", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property OpeningBracketPatternDescription() As String
        Get
            Return ResourceManager.GetString("OpeningBracketPatternDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property OpenValueMember() As String
        Get
            Return ResourceManager.GetString("OpenValueMember", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property OpenValuePatternDescription() As String
        Get
            Return ResourceManager.GetString("OpenValuePatternDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property OthersArgument() As String
        Get
            Return ResourceManager.GetString("OthersArgument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property OverflowSymbolPatternDescription() As String
        Get
            Return ResourceManager.GetString("OverflowSymbolPatternDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PalettePrefix() As String
        Get
            Return ResourceManager.GetString("PalettePrefix", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PanesVisibilityDialogPanesColumn() As String
        Get
            Return ResourceManager.GetString("PanesVisibilityDialogPanesColumn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PanesVisibilityDialogVisibleColumn() As String
        Get
            Return ResourceManager.GetString("PanesVisibilityDialogVisibleColumn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PatternEditorPreviewCaption() As String
        Get
            Return ResourceManager.GetString("PatternEditorPreviewCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PercentValuePatternDescription() As String
        Get
            Return ResourceManager.GetString("PercentValuePatternDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PieIncorrectValuesText() As String
        Get
            Return ResourceManager.GetString("PieIncorrectValuesText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltApex() As String
        Get
            Return ResourceManager.GetString("PltApex", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltAspect() As String
        Get
            Return ResourceManager.GetString("PltAspect", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltBlackAndWhite() As String
        Get
            Return ResourceManager.GetString("PltBlackAndWhite", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltBlue() As String
        Get
            Return ResourceManager.GetString("PltBlue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltBlueGreen() As String
        Get
            Return ResourceManager.GetString("PltBlueGreen", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltBlueII() As String
        Get
            Return ResourceManager.GetString("PltBlueII", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltBlueWarm() As String
        Get
            Return ResourceManager.GetString("PltBlueWarm", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltChameleon() As String
        Get
            Return ResourceManager.GetString("PltChameleon", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltCivic() As String
        Get
            Return ResourceManager.GetString("PltCivic", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltConcourse() As String
        Get
            Return ResourceManager.GetString("PltConcourse", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltDefault() As String
        Get
            Return ResourceManager.GetString("PltDefault", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltEquity() As String
        Get
            Return ResourceManager.GetString("PltEquity", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltFlow() As String
        Get
            Return ResourceManager.GetString("PltFlow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltFoundry() As String
        Get
            Return ResourceManager.GetString("PltFoundry", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltGrayscale() As String
        Get
            Return ResourceManager.GetString("PltGrayscale", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltGreen() As String
        Get
            Return ResourceManager.GetString("PltGreen", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltGreenYellow() As String
        Get
            Return ResourceManager.GetString("PltGreenYellow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltInAFog() As String
        Get
            Return ResourceManager.GetString("PltInAFog", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltIndDefault() As String
        Get
            Return ResourceManager.GetString("PltIndDefault", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltMarquee() As String
        Get
            Return ResourceManager.GetString("PltMarquee", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltMedian() As String
        Get
            Return ResourceManager.GetString("PltMedian", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltMetro() As String
        Get
            Return ResourceManager.GetString("PltMetro", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltMixed() As String
        Get
            Return ResourceManager.GetString("PltMixed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltModule() As String
        Get
            Return ResourceManager.GetString("PltModule", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltNatureColors() As String
        Get
            Return ResourceManager.GetString("PltNatureColors", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltNorthernLights() As String
        Get
            Return ResourceManager.GetString("PltNorthernLights", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltOffice() As String
        Get
            Return ResourceManager.GetString("PltOffice", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltOffice2013() As String
        Get
            Return ResourceManager.GetString("PltOffice2013", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltOpulent() As String
        Get
            Return ResourceManager.GetString("PltOpulent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltOrange() As String
        Get
            Return ResourceManager.GetString("PltOrange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltOrangeRed() As String
        Get
            Return ResourceManager.GetString("PltOrangeRed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltOriel() As String
        Get
            Return ResourceManager.GetString("PltOriel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltOrigin() As String
        Get
            Return ResourceManager.GetString("PltOrigin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltPaper() As String
        Get
            Return ResourceManager.GetString("PltPaper", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltPastelKit() As String
        Get
            Return ResourceManager.GetString("PltPastelKit", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltRed() As String
        Get
            Return ResourceManager.GetString("PltRed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltRedOrange() As String
        Get
            Return ResourceManager.GetString("PltRedOrange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltRedViolet() As String
        Get
            Return ResourceManager.GetString("PltRedViolet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltSlipstream() As String
        Get
            Return ResourceManager.GetString("PltSlipstream", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltSolstice() As String
        Get
            Return ResourceManager.GetString("PltSolstice", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltTechnic() As String
        Get
            Return ResourceManager.GetString("PltTechnic", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltTerracottaPie() As String
        Get
            Return ResourceManager.GetString("PltTerracottaPie", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltTheTrees() As String
        Get
            Return ResourceManager.GetString("PltTheTrees", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltTrek() As String
        Get
            Return ResourceManager.GetString("PltTrek", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltUrban() As String
        Get
            Return ResourceManager.GetString("PltUrban", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltVerve() As String
        Get
            Return ResourceManager.GetString("PltVerve", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltViolet() As String
        Get
            Return ResourceManager.GetString("PltViolet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltVioletII() As String
        Get
            Return ResourceManager.GetString("PltVioletII", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltYellow() As String
        Get
            Return ResourceManager.GetString("PltYellow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PltYellowOrange() As String
        Get
            Return ResourceManager.GetString("PltYellowOrange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PointHintPatternDescription() As String
        Get
            Return ResourceManager.GetString("PointHintPatternDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrimaryAxisXName() As String
        Get
            Return ResourceManager.GetString("PrimaryAxisXName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrimaryAxisYName() As String
        Get
            Return ResourceManager.GetString("PrimaryAxisYName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintSizeModeNone() As String
        Get
            Return ResourceManager.GetString("PrintSizeModeNone", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintSizeModeStretch() As String
        Get
            Return ResourceManager.GetString("PrintSizeModeStretch", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintSizeModeZoom() As String
        Get
            Return ResourceManager.GetString("PrintSizeModeZoom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PropertyGridCategory_Appearance() As String
        Get
            Return ResourceManager.GetString("PropertyGridCategory_Appearance", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PropertyGridCategory_Behavior() As String
        Get
            Return ResourceManager.GetString("PropertyGridCategory_Behavior", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PropertyGridCategory_Data() As String
        Get
            Return ResourceManager.GetString("PropertyGridCategory_Data", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PropertyGridCategory_Elements() As String
        Get
            Return ResourceManager.GetString("PropertyGridCategory_Elements", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PropertyGridCategory_Layout() As String
        Get
            Return ResourceManager.GetString("PropertyGridCategory_Layout", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PropertyGridCategory_Misc() As String
        Get
            Return ResourceManager.GetString("PropertyGridCategory_Misc", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QuarterFormat() As String
        Get
            Return ResourceManager.GetString("QuarterFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonAnnotationsGroupCaption() As String
        Get
            Return ResourceManager.GetString("RibbonAnnotationsGroupCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonAppearanceGroupCaption() As String
        Get
            Return ResourceManager.GetString("RibbonAppearanceGroupCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonConstantLinesGroupCaption() As String
        Get
            Return ResourceManager.GetString("RibbonConstantLinesGroupCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonDesignerGroupCaption() As String
        Get
            Return ResourceManager.GetString("RibbonDesignerGroupCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonDesignPageCaption() As String
        Get
            Return ResourceManager.GetString("RibbonDesignPageCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonFinancialAxisGroupCaption() As String
        Get
            Return ResourceManager.GetString("RibbonFinancialAxisGroupCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonFinancialIndicatorsGroupCaption() As String
        Get
            Return ResourceManager.GetString("RibbonFinancialIndicatorsGroupCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonFinancialPageCaption() As String
        Get
            Return ResourceManager.GetString("RibbonFinancialPageCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonFinancialSeriesGroupCaption() As String
        Get
            Return ResourceManager.GetString("RibbonFinancialSeriesGroupCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonOtherPageCaption() As String
        Get
            Return ResourceManager.GetString("RibbonOtherPageCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPageCategoryCaption() As String
        Get
            Return ResourceManager.GetString("RibbonPageCategoryCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPrintExportGroupCaption() As String
        Get
            Return ResourceManager.GetString("RibbonPrintExportGroupCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonTemplatesGroupCaption() As String
        Get
            Return ResourceManager.GetString("RibbonTemplatesGroupCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonTypesGroupCaption() As String
        Get
            Return ResourceManager.GetString("RibbonTypesGroupCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonWizardGroupCaption() As String
        Get
            Return ResourceManager.GetString("RibbonWizardGroupCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SankeyPrintSizeModeNone() As String
        Get
            Return ResourceManager.GetString("SankeyPrintSizeModeNone", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SankeyPrintSizeModeStretch() As String
        Get
            Return ResourceManager.GetString("SankeyPrintSizeModeStretch", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SankeyPrintSizeModeZoom() As String
        Get
            Return ResourceManager.GetString("SankeyPrintSizeModeZoom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ScaleBreakPrefix() As String
        Get
            Return ResourceManager.GetString("ScaleBreakPrefix", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ScaleTypeAuto() As String
        Get
            Return ResourceManager.GetString("ScaleTypeAuto", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ScaleTypeDateTime() As String
        Get
            Return ResourceManager.GetString("ScaleTypeDateTime", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ScaleTypeNumerical() As String
        Get
            Return ResourceManager.GetString("ScaleTypeNumerical", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ScaleTypeQualitative() As String
        Get
            Return ResourceManager.GetString("ScaleTypeQualitative", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ScaleTypeTimeSpan() As String
        Get
            Return ResourceManager.GetString("ScaleTypeTimeSpan", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SecondaryAxisXPrefix() As String
        Get
            Return ResourceManager.GetString("SecondaryAxisXPrefix", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SecondaryAxisYPrefix() As String
        Get
            Return ResourceManager.GetString("SecondaryAxisYPrefix", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SeriesNamePatternDescription() As String
        Get
            Return ResourceManager.GetString("SeriesNamePatternDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SeriesPrefix() As String
        Get
            Return ResourceManager.GetString("SeriesPrefix", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SmallSankeyDefaultText() As String
        Get
            Return ResourceManager.GetString("SmallSankeyDefaultText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property StackedGroupPatternDescription() As String
        Get
            Return ResourceManager.GetString("StackedGroupPatternDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property StackedGroupPrefix() As String
        Get
            Return ResourceManager.GetString("StackedGroupPrefix", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property StringArray() As String
        Get
            Return ResourceManager.GetString("StringArray", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property StripPrefix() As String
        Get
            Return ResourceManager.GetString("StripPrefix", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property StyleAllColors() As String
        Get
            Return ResourceManager.GetString("StyleAllColors", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property StyleColorNumber() As String
        Get
            Return ResourceManager.GetString("StyleColorNumber", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnArea() As String
        Get
            Return ResourceManager.GetString("SvnArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnArea3D() As String
        Get
            Return ResourceManager.GetString("SvnArea3D", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnBoxPlot() As String
        Get
            Return ResourceManager.GetString("SvnBoxPlot", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnBubble() As String
        Get
            Return ResourceManager.GetString("SvnBubble", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnCandleStick() As String
        Get
            Return ResourceManager.GetString("SvnCandleStick", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnDoughnut() As String
        Get
            Return ResourceManager.GetString("SvnDoughnut", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnDoughnut3D() As String
        Get
            Return ResourceManager.GetString("SvnDoughnut3D", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnFullStackedArea() As String
        Get
            Return ResourceManager.GetString("SvnFullStackedArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnFullStackedArea3D() As String
        Get
            Return ResourceManager.GetString("SvnFullStackedArea3D", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnFullStackedBar() As String
        Get
            Return ResourceManager.GetString("SvnFullStackedBar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnFullStackedBar3D() As String
        Get
            Return ResourceManager.GetString("SvnFullStackedBar3D", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnFullStackedLine() As String
        Get
            Return ResourceManager.GetString("SvnFullStackedLine", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnFullStackedLine3D() As String
        Get
            Return ResourceManager.GetString("SvnFullStackedLine3D", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnFullStackedStepArea() As String
        Get
            Return ResourceManager.GetString("SvnFullStackedStepArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnFunnel() As String
        Get
            Return ResourceManager.GetString("SvnFunnel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnFunnel3D() As String
        Get
            Return ResourceManager.GetString("SvnFunnel3D", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnLine() As String
        Get
            Return ResourceManager.GetString("SvnLine", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnLine3D() As String
        Get
            Return ResourceManager.GetString("SvnLine3D", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnManhattanBar() As String
        Get
            Return ResourceManager.GetString("SvnManhattanBar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnNestedDoughnut() As String
        Get
            Return ResourceManager.GetString("SvnNestedDoughnut", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnOverlappedGantt() As String
        Get
            Return ResourceManager.GetString("SvnOverlappedGantt", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnOverlappedRangeBar() As String
        Get
            Return ResourceManager.GetString("SvnOverlappedRangeBar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnPie() As String
        Get
            Return ResourceManager.GetString("SvnPie", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnPie3D() As String
        Get
            Return ResourceManager.GetString("SvnPie3D", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnPoint() As String
        Get
            Return ResourceManager.GetString("SvnPoint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnPolarArea() As String
        Get
            Return ResourceManager.GetString("SvnPolarArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnPolarLine() As String
        Get
            Return ResourceManager.GetString("SvnPolarLine", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnPolarPoint() As String
        Get
            Return ResourceManager.GetString("SvnPolarPoint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnPolarRangeArea() As String
        Get
            Return ResourceManager.GetString("SvnPolarRangeArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnRadarArea() As String
        Get
            Return ResourceManager.GetString("SvnRadarArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnRadarLine() As String
        Get
            Return ResourceManager.GetString("SvnRadarLine", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnRadarPoint() As String
        Get
            Return ResourceManager.GetString("SvnRadarPoint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnRadarRangeArea() As String
        Get
            Return ResourceManager.GetString("SvnRadarRangeArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnRangeArea() As String
        Get
            Return ResourceManager.GetString("SvnRangeArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnRangeArea3D() As String
        Get
            Return ResourceManager.GetString("SvnRangeArea3D", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnScatterLine() As String
        Get
            Return ResourceManager.GetString("SvnScatterLine", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnScatterPolarLine() As String
        Get
            Return ResourceManager.GetString("SvnScatterPolarLine", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnScatterRadarLine() As String
        Get
            Return ResourceManager.GetString("SvnScatterRadarLine", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnSideBySideBar() As String
        Get
            Return ResourceManager.GetString("SvnSideBySideBar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnSideBySideBar3D() As String
        Get
            Return ResourceManager.GetString("SvnSideBySideBar3D", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnSideBySideFullStackedBar() As String
        Get
            Return ResourceManager.GetString("SvnSideBySideFullStackedBar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnSideBySideFullStackedBar3D() As String
        Get
            Return ResourceManager.GetString("SvnSideBySideFullStackedBar3D", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnSideBySideGantt() As String
        Get
            Return ResourceManager.GetString("SvnSideBySideGantt", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnSideBySideRangeBar() As String
        Get
            Return ResourceManager.GetString("SvnSideBySideRangeBar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnSideBySideStackedBar() As String
        Get
            Return ResourceManager.GetString("SvnSideBySideStackedBar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnSideBySideStackedBar3D() As String
        Get
            Return ResourceManager.GetString("SvnSideBySideStackedBar3D", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnSpline() As String
        Get
            Return ResourceManager.GetString("SvnSpline", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnSpline3D() As String
        Get
            Return ResourceManager.GetString("SvnSpline3D", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnSpline3DArea() As String
        Get
            Return ResourceManager.GetString("SvnSpline3DArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnSplineArea() As String
        Get
            Return ResourceManager.GetString("SvnSplineArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnSplineAreaFullStacked3D() As String
        Get
            Return ResourceManager.GetString("SvnSplineAreaFullStacked3D", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnSplineAreaStacked3D() As String
        Get
            Return ResourceManager.GetString("SvnSplineAreaStacked3D", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnSplineFullStackedArea() As String
        Get
            Return ResourceManager.GetString("SvnSplineFullStackedArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnSplineStackedArea() As String
        Get
            Return ResourceManager.GetString("SvnSplineStackedArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnStackedArea() As String
        Get
            Return ResourceManager.GetString("SvnStackedArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnStackedArea3D() As String
        Get
            Return ResourceManager.GetString("SvnStackedArea3D", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnStackedBar() As String
        Get
            Return ResourceManager.GetString("SvnStackedBar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnStackedBar3D() As String
        Get
            Return ResourceManager.GetString("SvnStackedBar3D", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnStackedLine() As String
        Get
            Return ResourceManager.GetString("SvnStackedLine", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnStackedLine3D() As String
        Get
            Return ResourceManager.GetString("SvnStackedLine3D", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnStackedStepArea() As String
        Get
            Return ResourceManager.GetString("SvnStackedStepArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnStepArea() As String
        Get
            Return ResourceManager.GetString("SvnStepArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnStepArea3D() As String
        Get
            Return ResourceManager.GetString("SvnStepArea3D", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnStepLine() As String
        Get
            Return ResourceManager.GetString("SvnStepLine", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnStepLine3D() As String
        Get
            Return ResourceManager.GetString("SvnStepLine3D", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnStock() As String
        Get
            Return ResourceManager.GetString("SvnStock", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnSwiftPlot() As String
        Get
            Return ResourceManager.GetString("SvnSwiftPlot", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SvnWaterfall() As String
        Get
            Return ResourceManager.GetString("SvnWaterfall", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextAnnotation() As String
        Get
            Return ResourceManager.GetString("TextAnnotation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TextAnnotationPrefix() As String
        Get
            Return ResourceManager.GetString("TextAnnotationPrefix", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TitleSummaryFunction() As String
        Get
            Return ResourceManager.GetString("TitleSummaryFunction", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ToolTipFreePosition() As String
        Get
            Return ResourceManager.GetString("ToolTipFreePosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ToolTipMousePosition() As String
        Get
            Return ResourceManager.GetString("ToolTipMousePosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ToolTipRelativePosition() As String
        Get
            Return ResourceManager.GetString("ToolTipRelativePosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TotalSeriesLabelHeader() As String
        Get
            Return ResourceManager.GetString("TotalSeriesLabelHeader", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TotalValuePatternDescription() As String
        Get
            Return ResourceManager.GetString("TotalValuePatternDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrnAnnotationDeleted() As String
        Get
            Return ResourceManager.GetString("TrnAnnotationDeleted", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrnAnnotationsChanged() As String
        Get
            Return ResourceManager.GetString("TrnAnnotationsChanged", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrnAxisVisibilityChanged() As String
        Get
            Return ResourceManager.GetString("TrnAxisVisibilityChanged", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrnCalculatedFieldsChanged() As String
        Get
            Return ResourceManager.GetString("TrnCalculatedFieldsChanged", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrnChartTitleDeleted() As String
        Get
            Return ResourceManager.GetString("TrnChartTitleDeleted", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrnChartTitlesChanged() As String
        Get
            Return ResourceManager.GetString("TrnChartTitlesChanged", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrnChartWizard() As String
        Get
            Return ResourceManager.GetString("TrnChartWizard", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrnConstantLineDeleted() As String
        Get
            Return ResourceManager.GetString("TrnConstantLineDeleted", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrnConstantLinesChanged() As String
        Get
            Return ResourceManager.GetString("TrnConstantLinesChanged", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrnCustomAxisLabelChanged() As String
        Get
            Return ResourceManager.GetString("TrnCustomAxisLabelChanged", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrnCustomLegendItemsChanged() As String
        Get
            Return ResourceManager.GetString("TrnCustomLegendItemsChanged", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrnDataFiltersChanged() As String
        Get
            Return ResourceManager.GetString("TrnDataFiltersChanged", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrnExactWorkdaysChanged() As String
        Get
            Return ResourceManager.GetString("TrnExactWorkdaysChanged", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrnExplodedPoints() As String
        Get
            Return ResourceManager.GetString("TrnExplodedPoints", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrnExplodedPointsFilters() As String
        Get
            Return ResourceManager.GetString("TrnExplodedPointsFilters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrnHolidaysChanged() As String
        Get
            Return ResourceManager.GetString("TrnHolidaysChanged", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrnIndicatorDeleted() As String
        Get
            Return ResourceManager.GetString("TrnIndicatorDeleted", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrnIndicatorsChanged() As String
        Get
            Return ResourceManager.GetString("TrnIndicatorsChanged", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrnIntervalChanged() As String
        Get
            Return ResourceManager.GetString("TrnIntervalChanged", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrnLayoutDefinitionsChanged() As String
        Get
            Return ResourceManager.GetString("TrnLayoutDefinitionsChanged", resourceCulture)
        End Get
    End Property
End Class
