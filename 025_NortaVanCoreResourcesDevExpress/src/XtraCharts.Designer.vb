'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Partial Public Class XtraCharts
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    Friend Sub New()
        MyBase.New()
    End Sub
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.XtraCharts", GetType(XtraCharts).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property
    
    '''<summary>
    ''' Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AbsoluteValue() As String
        Get
            Return ResourceManager.GetString("AbsoluteValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AllHolidays() As String
        Get
            Return ResourceManager.GetString("AllHolidays", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AlternateTextPlaceholder() As String
        Get
            Return ResourceManager.GetString("AlternateTextPlaceholder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AlternateTextSeriesPlaceholder() As String
        Get
            Return ResourceManager.GetString("AlternateTextSeriesPlaceholder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AlternateTextSeriesText() As String
        Get
            Return ResourceManager.GetString("AlternateTextSeriesText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    ''' Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AnnotationChartAnchorPoint() As String
        Get
            Return ResourceManager.GetString("AnnotationChartAnchorPoint", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    ''' Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AnnotationFreePosition() As String
        Get
            Return ResourceManager.GetString("AnnotationFreePosition", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AnnotationFromToolbar1stLine() As String
        Get
            Return ResourceManager.GetString("AnnotationFromToolbar1stLine", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AnnotationFromToolbar2ndLine() As String
        Get
            Return ResourceManager.GetString("AnnotationFromToolbar2ndLine", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AnnotationPaneAnchorPoint() As String
        Get
            Return ResourceManager.GetString("AnnotationPaneAnchorPoint", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AnnotationPrefix() As String
        Get
            Return ResourceManager.GetString("AnnotationPrefix", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AnnotationRelativePosition() As String
        Get
            Return ResourceManager.GetString("AnnotationRelativePosition", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AnnotationSeriesPointAnchorPoint() As String
        Get
            Return ResourceManager.GetString("AnnotationSeriesPointAnchorPoint", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AppChameleon() As String
        Get
            Return ResourceManager.GetString("AppChameleon", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AppDark() As String
        Get
            Return ResourceManager.GetString("AppDark", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AppDarkFlat() As String
        Get
            Return ResourceManager.GetString("AppDarkFlat", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AppDefault() As String
        Get
            Return ResourceManager.GetString("AppDefault", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AppGray() As String
        Get
            Return ResourceManager.GetString("AppGray", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AppInAFog() As String
        Get
            Return ResourceManager.GetString("AppInAFog", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AppLight() As String
        Get
            Return ResourceManager.GetString("AppLight", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AppNatureColors() As String
        Get
            Return ResourceManager.GetString("AppNatureColors", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AppNorthernLights() As String
        Get
            Return ResourceManager.GetString("AppNorthernLights", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AppPastelKit() As String
        Get
            Return ResourceManager.GetString("AppPastelKit", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AppTerracottaPie() As String
        Get
            Return ResourceManager.GetString("AppTerracottaPie", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AppTheTrees() As String
        Get
            Return ResourceManager.GetString("AppTheTrees", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property ArgumentMember() As String
        Get
            Return ResourceManager.GetString("ArgumentMember", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property ArgumentPatternDescription() As String
        Get
            Return ResourceManager.GetString("ArgumentPatternDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AutocreatedSeriesName() As String
        Get
            Return ResourceManager.GetString("AutocreatedSeriesName", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AxisXDefaultTitle() As String
        Get
            Return ResourceManager.GetString("AxisXDefaultTitle", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property AxisYDefaultTitle() As String
        Get
            Return ResourceManager.GetString("AxisYDefaultTitle", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property BoxPlotMaxValueMember() As String
        Get
            Return ResourceManager.GetString("BoxPlotMaxValueMember", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property BoxPlotMeanValueMember() As String
        Get
            Return ResourceManager.GetString("BoxPlotMeanValueMember", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property BoxPlotMedianValueMember() As String
        Get
            Return ResourceManager.GetString("BoxPlotMedianValueMember", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property BoxPlotMinValueMember() As String
        Get
            Return ResourceManager.GetString("BoxPlotMinValueMember", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property BoxPlotQuartile1ValueMember() As String
        Get
            Return ResourceManager.GetString("BoxPlotQuartile1ValueMember", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property BoxPlotQuartile3ValueMember() As String
        Get
            Return ResourceManager.GetString("BoxPlotQuartile3ValueMember", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CalculatedFieldType() As String
        Get
            Return ResourceManager.GetString("CalculatedFieldType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property ChartControlDockTarget() As String
        Get
            Return ResourceManager.GetString("ChartControlDockTarget", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CloseValueMember() As String
        Get
            Return ResourceManager.GetString("CloseValueMember", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CloseValuePatternDescription() As String
        Get
            Return ResourceManager.GetString("CloseValuePatternDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property ClosingBracketPatternDescription() As String
        Get
            Return ResourceManager.GetString("ClosingBracketPatternDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdAddHorizontalConstantLineCaption() As String
        Get
            Return ResourceManager.GetString("CmdAddHorizontalConstantLineCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdAddHorizontalConstantLineDescription() As String
        Get
            Return ResourceManager.GetString("CmdAddHorizontalConstantLineDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdAddImageAnnotationRuntimeCaption() As String
        Get
            Return ResourceManager.GetString("CmdAddImageAnnotationRuntimeCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdAddImageAnnotationRuntimeDescription() As String
        Get
            Return ResourceManager.GetString("CmdAddImageAnnotationRuntimeDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdAddIndicatorPlaceHolderDescription() As String
        Get
            Return ResourceManager.GetString("CmdAddIndicatorPlaceHolderDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdAddIndicatorPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdAddIndicatorPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdAddTextAnnotationRuntimeCaption() As String
        Get
            Return ResourceManager.GetString("CmdAddTextAnnotationRuntimeCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdAddTextAnnotationRuntimeDescription() As String
        Get
            Return ResourceManager.GetString("CmdAddTextAnnotationRuntimeDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdAddVerticalConstantLineCaption() As String
        Get
            Return ResourceManager.GetString("CmdAddVerticalConstantLineCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdAddVerticalConstantLineDescription() As String
        Get
            Return ResourceManager.GetString("CmdAddVerticalConstantLineDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdArea2DGroupPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdArea2DGroupPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdArea3DGroupPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdArea3DGroupPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdBar2DGroupPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdBar2DGroupPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdBoxPlotGroupPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdBoxPlotGroupPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdChangeAppearancePlaceHolderDescription() As String
        Get
            Return ResourceManager.GetString("CmdChangeAppearancePlaceHolderDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdChangeAppearancePlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdChangeAppearancePlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdChangePalettePlaceHolderDescription() As String
        Get
            Return ResourceManager.GetString("CmdChangePalettePlaceHolderDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdChangePalettePlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdChangePalettePlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdChangeSeriesViewDescription() As String
        Get
            Return ResourceManager.GetString("CmdChangeSeriesViewDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdChangeSeriesViewMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdChangeSeriesViewMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdColumn2DGroupPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdColumn2DGroupPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdColumn3DGroupPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdColumn3DGroupPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdColumnConeGroupPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdColumnConeGroupPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdColumnCylinderGroupPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdColumnCylinderGroupPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdColumnPyramidGroupPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdColumnPyramidGroupPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateArea3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateArea3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateArea3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateArea3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateAreaChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateAreaChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateAreaChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateAreaChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateAreaChartPlaceHolderDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateAreaChartPlaceHolderDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateAreaChartPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateAreaChartPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateBar3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateBar3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateBar3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateBar3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateBarChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateBarChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateBarChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateBarChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateBarChartPlaceHolderDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateBarChartPlaceHolderDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateBarChartPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateBarChartPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateBoxPlotChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateBoxPlotChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateBoxPlotChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateBoxPlotChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateBubbleChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateBubbleChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateBubbleChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateBubbleChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateCandleStickChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateCandleStickChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateCandleStickChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateCandleStickChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateConeBar3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateConeBar3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateConeBar3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateConeBar3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateConeFullStackedBar3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateConeFullStackedBar3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateConeFullStackedBar3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateConeFullStackedBar3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateConeManhattanBarChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateConeManhattanBarChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateConeManhattanBarChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateConeManhattanBarChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateConeSideBySideFullStackedBar3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateConeSideBySideFullStackedBar3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateConeSideBySideFullStackedBar3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateConeSideBySideFullStackedBar3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateConeSideBySideStackedBar3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateConeSideBySideStackedBar3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateConeSideBySideStackedBar3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateConeSideBySideStackedBar3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateConeStackedBar3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateConeStackedBar3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateConeStackedBar3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateConeStackedBar3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateCylinderBar3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateCylinderBar3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateCylinderBar3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateCylinderBar3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateCylinderFullStackedBar3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateCylinderFullStackedBar3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateCylinderFullStackedBar3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateCylinderFullStackedBar3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateCylinderManhattanBarChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateCylinderManhattanBarChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateCylinderManhattanBarChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateCylinderManhattanBarChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateCylinderSideBySideFullStackedBar3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateCylinderSideBySideFullStackedBar3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateCylinderSideBySideFullStackedBar3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateCylinderSideBySideFullStackedBar3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateCylinderSideBySideStackedBar3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateCylinderSideBySideStackedBar3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateCylinderSideBySideStackedBar3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateCylinderSideBySideStackedBar3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateCylinderStackedBar3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateCylinderStackedBar3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateCylinderStackedBar3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateCylinderStackedBar3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateDoughnut3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateDoughnut3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateDoughnut3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateDoughnut3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateDoughnutChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateDoughnutChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateDoughnutChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateDoughnutChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFullStackedArea3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateFullStackedArea3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFullStackedArea3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateFullStackedArea3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFullStackedAreaChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateFullStackedAreaChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFullStackedAreaChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateFullStackedAreaChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFullStackedBar3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateFullStackedBar3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFullStackedBar3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateFullStackedBar3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFullStackedBarChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateFullStackedBarChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFullStackedBarChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateFullStackedBarChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFullStackedLine3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateFullStackedLine3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFullStackedLine3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateFullStackedLine3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFullStackedLineChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateFullStackedLineChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFullStackedLineChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateFullStackedLineChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFullStackedSplineArea3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateFullStackedSplineArea3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFullStackedSplineArea3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateFullStackedSplineArea3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFullStackedSplineAreaChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateFullStackedSplineAreaChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFullStackedSplineAreaChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateFullStackedSplineAreaChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFullStackedStepAreaChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateFullStackedStepAreaChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFullStackedStepAreaChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateFullStackedStepAreaChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFunnel3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateFunnel3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFunnel3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateFunnel3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFunnelChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateFunnelChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateFunnelChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateFunnelChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateGanttChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateGanttChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateGanttChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateGanttChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateLine3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateLine3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateLine3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateLine3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateLineChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateLineChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateLineChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateLineChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateLineChartPlaceHolderDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateLineChartPlaceHolderDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateLineChartPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateLineChartPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateManhattanBarChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateManhattanBarChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateManhattanBarChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateManhattanBarChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateNestedDoughnutChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateNestedDoughnutChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateNestedDoughnutChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateNestedDoughnutChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateOtherSeriesTypesChartPlaceHolderDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreateOtherSeriesTypesChartPlaceHolderDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreateOtherSeriesTypesChartPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreateOtherSeriesTypesChartPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePie3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreatePie3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePie3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreatePie3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePieChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreatePieChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePieChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreatePieChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePieChartPlaceHolderDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreatePieChartPlaceHolderDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePieChartPlaceHolderMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreatePieChartPlaceHolderMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePointChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreatePointChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePointChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreatePointChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePolarAreaChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreatePolarAreaChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePolarAreaChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreatePolarAreaChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePolarLineChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreatePolarLineChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePolarLineChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreatePolarLineChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePolarPointChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreatePolarPointChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePolarPointChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreatePolarPointChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePolarRangeAreaChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreatePolarRangeAreaChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePolarRangeAreaChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreatePolarRangeAreaChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePyramidBar3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreatePyramidBar3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePyramidBar3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreatePyramidBar3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePyramidFullStackedBar3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreatePyramidFullStackedBar3DChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePyramidFullStackedBar3DChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreatePyramidFullStackedBar3DChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePyramidManhattanBarChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreatePyramidManhattanBarChartDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePyramidManhattanBarChartMenuCaption() As String
        Get
            Return ResourceManager.GetString("CmdCreatePyramidManhattanBarChartMenuCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Опирается на таблицу локализованных строк типа System.String.
    '''</summary>
    Public Shared ReadOnly Property CmdCreatePyramidSideBySideFullStackedBar3DChartDescription() As String
        Get
            Return ResourceManager.GetString("CmdCreatePyramidSideBySideFullStackedBar3DChartDescription", resourceCulture)
        End Get
    End Property
    
End Class
