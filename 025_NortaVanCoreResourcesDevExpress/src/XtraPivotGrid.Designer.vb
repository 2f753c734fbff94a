
'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class XtraPivotGrid
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub
    
    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.XtraPivotGrid", GetType(XtraPivotGrid).Assembly)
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
    
    Public Shared ReadOnly Property Alt_BottomPanelOnly1by4Layout() As String
        Get
            Return ResourceManager.GetString("Alt_BottomPanelOnly1by4Layout", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Alt_BottomPanelOnly2by2Layout() As String
        Get
            Return ResourceManager.GetString("Alt_BottomPanelOnly2by2Layout", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Alt_Collapse() As String
        Get
            Return ResourceManager.GetString("Alt_Collapse", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Alt_ColumnAreaHeaders() As String
        Get
            Return ResourceManager.GetString("Alt_ColumnAreaHeaders", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Alt_DataAreaHeaders() As String
        Get
            Return ResourceManager.GetString("Alt_DataAreaHeaders", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Alt_DragHideField() As String
        Get
            Return ResourceManager.GetString("Alt_DragHideField", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Alt_Expand() As String
        Get
            Return ResourceManager.GetString("Alt_Expand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Alt_FieldListHeaders() As String
        Get
            Return ResourceManager.GetString("Alt_FieldListHeaders", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Alt_FilterAreaHeaders() As String
        Get
            Return ResourceManager.GetString("Alt_FilterAreaHeaders", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Alt_FilterButton() As String
        Get
            Return ResourceManager.GetString("Alt_FilterButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Alt_FilterButtonActive() As String
        Get
            Return ResourceManager.GetString("Alt_FilterButtonActive", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Alt_FilterWindowSizeGrip() As String
        Get
            Return ResourceManager.GetString("Alt_FilterWindowSizeGrip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Alt_LayoutButton() As String
        Get
            Return ResourceManager.GetString("Alt_LayoutButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Alt_RowAreaHeaders() As String
        Get
            Return ResourceManager.GetString("Alt_RowAreaHeaders", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Alt_SortedAscending() As String
        Get
            Return ResourceManager.GetString("Alt_SortedAscending", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Alt_SortedDescending() As String
        Get
            Return ResourceManager.GetString("Alt_SortedDescending", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Alt_StackedDefaultLayout() As String
        Get
            Return ResourceManager.GetString("Alt_StackedDefaultLayout", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Alt_StackedSideBySideLayout() As String
        Get
            Return ResourceManager.GetString("Alt_StackedSideBySideLayout", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Alt_TopPanelOnlyLayout() As String
        Get
            Return ResourceManager.GetString("Alt_TopPanelOnlyLayout", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CellError() As String
        Get
            Return ResourceManager.GetString("CellError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ColumnArea() As String
        Get
            Return ResourceManager.GetString("ColumnArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ColumnHeadersCustomization() As String
        Get
            Return ResourceManager.GetString("ColumnHeadersCustomization", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationFormAddTo() As String
        Get
            Return ResourceManager.GetString("CustomizationFormAddTo", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationFormAvailableFields() As String
        Get
            Return ResourceManager.GetString("CustomizationFormAvailableFields", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationFormBottomPanelOnly1by4() As String
        Get
            Return ResourceManager.GetString("CustomizationFormBottomPanelOnly1by4", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationFormBottomPanelOnly2by2() As String
        Get
            Return ResourceManager.GetString("CustomizationFormBottomPanelOnly2by2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationFormCaption() As String
        Get
            Return ResourceManager.GetString("CustomizationFormCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationFormDeferLayoutUpdate() As String
        Get
            Return ResourceManager.GetString("CustomizationFormDeferLayoutUpdate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationFormEmptyFilterText() As String
        Get
            Return ResourceManager.GetString("CustomizationFormEmptyFilterText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationFormHiddenFields() As String
        Get
            Return ResourceManager.GetString("CustomizationFormHiddenFields", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationFormHint() As String
        Get
            Return ResourceManager.GetString("CustomizationFormHint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationFormLayoutButtonTooltip() As String
        Get
            Return ResourceManager.GetString("CustomizationFormLayoutButtonTooltip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationFormListBoxText() As String
        Get
            Return ResourceManager.GetString("CustomizationFormListBoxText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationFormStackedDefault() As String
        Get
            Return ResourceManager.GetString("CustomizationFormStackedDefault", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationFormStackedSideBySide() As String
        Get
            Return ResourceManager.GetString("CustomizationFormStackedSideBySide", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationFormText() As String
        Get
            Return ResourceManager.GetString("CustomizationFormText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationFormTopPanelOnly() As String
        Get
            Return ResourceManager.GetString("CustomizationFormTopPanelOnly", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomizationFormUpdate() As String
        Get
            Return ResourceManager.GetString("CustomizationFormUpdate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DataArea() As String
        Get
            Return ResourceManager.GetString("DataArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DataFieldCaption() As String
        Get
            Return ResourceManager.GetString("DataFieldCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DataHeadersCustomization() As String
        Get
            Return ResourceManager.GetString("DataHeadersCustomization", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeGroupIntervalDateHour() As String
        Get
            Return ResourceManager.GetString("DateTimeGroupIntervalDateHour", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeGroupIntervalDateHourMinute() As String
        Get
            Return ResourceManager.GetString("DateTimeGroupIntervalDateHourMinute", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeGroupIntervalDateHourMinuteSecond() As String
        Get
            Return ResourceManager.GetString("DateTimeGroupIntervalDateHourMinuteSecond", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeGroupIntervalDateWeekYear() As String
        Get
            Return ResourceManager.GetString("DateTimeGroupIntervalDateWeekYear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeGroupIntervalDay() As String
        Get
            Return ResourceManager.GetString("DateTimeGroupIntervalDay", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeGroupIntervalDayMonthYear() As String
        Get
            Return ResourceManager.GetString("DateTimeGroupIntervalDayMonthYear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeGroupIntervalDayOfWeek() As String
        Get
            Return ResourceManager.GetString("DateTimeGroupIntervalDayOfWeek", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeGroupIntervalDayOfYear() As String
        Get
            Return ResourceManager.GetString("DateTimeGroupIntervalDayOfYear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeGroupIntervalExactDate() As String
        Get
            Return ResourceManager.GetString("DateTimeGroupIntervalExactDate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeGroupIntervalHour() As String
        Get
            Return ResourceManager.GetString("DateTimeGroupIntervalHour", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeGroupIntervalMinute() As String
        Get
            Return ResourceManager.GetString("DateTimeGroupIntervalMinute", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeGroupIntervalMonth() As String
        Get
            Return ResourceManager.GetString("DateTimeGroupIntervalMonth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeGroupIntervalMonthYear() As String
        Get
            Return ResourceManager.GetString("DateTimeGroupIntervalMonthYear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeGroupIntervalQuarter() As String
        Get
            Return ResourceManager.GetString("DateTimeGroupIntervalQuarter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeGroupIntervalQuarterYear() As String
        Get
            Return ResourceManager.GetString("DateTimeGroupIntervalQuarterYear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeGroupIntervalSecond() As String
        Get
            Return ResourceManager.GetString("DateTimeGroupIntervalSecond", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeGroupIntervalWeekOfMonth() As String
        Get
            Return ResourceManager.GetString("DateTimeGroupIntervalWeekOfMonth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeGroupIntervalWeekOfYear() As String
        Get
            Return ResourceManager.GetString("DateTimeGroupIntervalWeekOfYear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeGroupIntervalYear() As String
        Get
            Return ResourceManager.GetString("DateTimeGroupIntervalYear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateTimeQuarterFormat() As String
        Get
            Return ResourceManager.GetString("DateTimeQuarterFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DrillDownException() As String
        Get
            Return ResourceManager.GetString("DrillDownException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditFilter() As String
        Get
            Return ResourceManager.GetString("EditFilter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditPrefilter() As String
        Get
            Return ResourceManager.GetString("EditPrefilter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditorFieldDescription() As String
        Get
            Return ResourceManager.GetString("ExpressionEditorFieldDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditorFieldsCategory() As String
        Get
            Return ResourceManager.GetString("ExpressionEditorFieldsCategory", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionValidationCircularDependency() As String
        Get
            Return ResourceManager.GetString("ExpressionValidationCircularDependency", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionValidationExpressionIsEmpty() As String
        Get
            Return ResourceManager.GetString("ExpressionValidationExpressionIsEmpty", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionValidationFunctionIsNotSupported() As String
        Get
            Return ResourceManager.GetString("ExpressionValidationFunctionIsNotSupported", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionValidationInvalidArgumentCount() As String
        Get
            Return ResourceManager.GetString("ExpressionValidationInvalidArgumentCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionValidationInvalidExpression() As String
        Get
            Return ResourceManager.GetString("ExpressionValidationInvalidExpression", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionValidationInvalidFunctionArgument() As String
        Get
            Return ResourceManager.GetString("ExpressionValidationInvalidFunctionArgument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionValidationInvalidProperty() As String
        Get
            Return ResourceManager.GetString("ExpressionValidationInvalidProperty", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionValidationInvalidWindowExpressionUsage() As String
        Get
            Return ResourceManager.GetString("ExpressionValidationInvalidWindowExpressionUsage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionValidationNotSummaryExpressionExpected() As String
        Get
            Return ResourceManager.GetString("ExpressionValidationNotSummaryExpressionExpected", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionValidationSummaryExpressionExpected() As String
        Get
            Return ResourceManager.GetString("ExpressionValidationSummaryExpressionExpected", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterArea() As String
        Get
            Return ResourceManager.GetString("FilterArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterBlank() As String
        Get
            Return ResourceManager.GetString("FilterBlank", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterCancel() As String
        Get
            Return ResourceManager.GetString("FilterCancel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterFormCaption() As String
        Get
            Return ResourceManager.GetString("FilterFormCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterHeadersCustomization() As String
        Get
            Return ResourceManager.GetString("FilterHeadersCustomization", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterInvert() As String
        Get
            Return ResourceManager.GetString("FilterInvert", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterOk() As String
        Get
            Return ResourceManager.GetString("FilterOk", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterShowAll() As String
        Get
            Return ResourceManager.GetString("FilterShowAll", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterShowBlanks() As String
        Get
            Return ResourceManager.GetString("FilterShowBlanks", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionCategoryAdvanced() As String
        Get
            Return ResourceManager.GetString("FunctionCategoryAdvanced", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionCategoryAggregate() As String
        Get
            Return ResourceManager.GetString("FunctionCategoryAggregate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionCategoryWindow() As String
        Get
            Return ResourceManager.GetString("FunctionCategoryWindow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionAggr() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionAggr", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionAvg() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionAvg", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionCount() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionCountDistinct() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionCountDistinct", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionCountNotNull() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionCountNotNull", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionFirst() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionFirst", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionGetDateHour() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionGetDateHour", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionGetDateHourMinute() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionGetDateHourMinute", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionGetDateHourMinuteSecond() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionGetDateHourMinuteSecond", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionGetDateMonthYear() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionGetDateMonthYear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionGetDateQuarterYear() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionGetDateQuarterYear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionGetDateWeekYear() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionGetDateWeekYear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionGetDateWeekYear2() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionGetDateWeekYear2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionGetQuarter() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionGetQuarter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionGetWeekOfMonth() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionGetWeekOfMonth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionGetWeekOfYear() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionGetWeekOfYear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionIndex() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionIndex", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionLast() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionLast", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionLookup() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionLookup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionMakeDateTime3() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionMakeDateTime3", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionMakeDateTime4() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionMakeDateTime4", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionMakeDateTime5() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionMakeDateTime5", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionMakeDateTime6() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionMakeDateTime6", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionMax() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionMax", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionMedian() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionMedian", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionMin() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionMin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionMode() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionRankCompetition() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionRankCompetition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionRankDense() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionRankDense", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionRankModified() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionRankModified", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionRankPercentile() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionRankPercentile", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionRankUnique() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionRankUnique", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionRunningAvg() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionRunningAvg", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionRunningCount() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionRunningCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionRunningMax() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionRunningMax", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionRunningMin() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionRunningMin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionRunningSum() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionRunningSum", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionSize() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionStdDev() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionStdDev", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionStdDevp() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionStdDevp", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionSum() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionSum", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionToBoolean() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionToBoolean", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionToDateTime() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionToDateTime", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionTotal() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionTotal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionVar() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionVar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionVarp() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionVarp", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionWindowAvg() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionWindowAvg", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionWindowCount() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionWindowCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionWindowCountDistinct() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionWindowCountDistinct", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionWindowDefinition() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionWindowDefinition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionWindowDefinitionOrderAsc() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionWindowDefinitionOrderAsc", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionWindowDefinitionOrderBy() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionWindowDefinitionOrderBy", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionWindowDefinitionOrderDesc() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionWindowDefinitionOrderDesc", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionWindowDefinitionPartitionBy() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionWindowDefinitionPartitionBy", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionWindowMax() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionWindowMax", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionWindowMedian() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionWindowMedian", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionWindowMin() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionWindowMin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionWindowMode() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionWindowMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionWindowStdDev() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionWindowStdDev", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionWindowStdDevp() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionWindowStdDevp", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionWindowSum() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionWindowSum", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionWindowVar() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionWindowVar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FunctionDescriptionWindowVarp() As String
        Get
            Return ResourceManager.GetString("FunctionDescriptionWindowVarp", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GrandTotal() As String
        Get
            Return ResourceManager.GetString("GrandTotal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property OLAPDrillDownFilterException() As String
        Get
            Return ResourceManager.GetString("OLAPDrillDownFilterException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property OLAPDrillDownTopNException() As String
        Get
            Return ResourceManager.GetString("OLAPDrillDownTopNException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property OLAPKPIsCaption() As String
        Get
            Return ResourceManager.GetString("OLAPKPIsCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property OLAPKPITypeGoal() As String
        Get
            Return ResourceManager.GetString("OLAPKPITypeGoal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property OLAPKPITypeStatus() As String
        Get
            Return ResourceManager.GetString("OLAPKPITypeStatus", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property OLAPKPITypeTrend() As String
        Get
            Return ResourceManager.GetString("OLAPKPITypeTrend", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property OLAPKPITypeValue() As String
        Get
            Return ResourceManager.GetString("OLAPKPITypeValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property OLAPKPITypeWeight() As String
        Get
            Return ResourceManager.GetString("OLAPKPITypeWeight", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property OLAPMeasuresCaption() As String
        Get
            Return ResourceManager.GetString("OLAPMeasuresCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property OLAPNoOleDbProvidersMessage() As String
        Get
            Return ResourceManager.GetString("OLAPNoOleDbProvidersMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property OptimizedEngineServerModeNotSupportedException() As String
        Get
            Return ResourceManager.GetString("OptimizedEngineServerModeNotSupportedException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuBestFit() As String
        Get
            Return ResourceManager.GetString("PopupMenuBestFit", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuClearSorting() As String
        Get
            Return ResourceManager.GetString("PopupMenuClearSorting", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuCollapse() As String
        Get
            Return ResourceManager.GetString("PopupMenuCollapse", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuCollapseAll() As String
        Get
            Return ResourceManager.GetString("PopupMenuCollapseAll", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuExpand() As String
        Get
            Return ResourceManager.GetString("PopupMenuExpand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuExpandAll() As String
        Get
            Return ResourceManager.GetString("PopupMenuExpandAll", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuFieldOrder() As String
        Get
            Return ResourceManager.GetString("PopupMenuFieldOrder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuFixColumnLeft() As String
        Get
            Return ResourceManager.GetString("PopupMenuFixColumnLeft", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuFixColumnRight() As String
        Get
            Return ResourceManager.GetString("PopupMenuFixColumnRight", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuFixRowBottom() As String
        Get
            Return ResourceManager.GetString("PopupMenuFixRowBottom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuFixRowTop() As String
        Get
            Return ResourceManager.GetString("PopupMenuFixRowTop", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuFormatRules() As String
        Get
            Return ResourceManager.GetString("PopupMenuFormatRules", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuFormatRulesAnyField() As String
        Get
            Return ResourceManager.GetString("PopupMenuFormatRulesAnyField", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuFormatRulesClearAllRules() As String
        Get
            Return ResourceManager.GetString("PopupMenuFormatRulesClearAllRules", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuFormatRulesClearIntersectionRules() As String
        Get
            Return ResourceManager.GetString("PopupMenuFormatRulesClearIntersectionRules", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuFormatRulesClearMeasureRules() As String
        Get
            Return ResourceManager.GetString("PopupMenuFormatRulesClearMeasureRules", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuFormatRulesColumn() As String
        Get
            Return ResourceManager.GetString("PopupMenuFormatRulesColumn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuFormatRulesGrandTotal() As String
        Get
            Return ResourceManager.GetString("PopupMenuFormatRulesGrandTotal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuFormatRulesIntersectionOnly() As String
        Get
            Return ResourceManager.GetString("PopupMenuFormatRulesIntersectionOnly", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuFormatRulesMeasure() As String
        Get
            Return ResourceManager.GetString("PopupMenuFormatRulesMeasure", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuFormatRulesRow() As String
        Get
            Return ResourceManager.GetString("PopupMenuFormatRulesRow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuHideField() As String
        Get
            Return ResourceManager.GetString("PopupMenuHideField", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuHideFieldList() As String
        Get
            Return ResourceManager.GetString("PopupMenuHideFieldList", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuHideFilter() As String
        Get
            Return ResourceManager.GetString("PopupMenuHideFilter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuHidePrefilter() As String
        Get
            Return ResourceManager.GetString("PopupMenuHidePrefilter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuKPIGraphic() As String
        Get
            Return ResourceManager.GetString("PopupMenuKPIGraphic", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuKPIGraphicCylinder() As String
        Get
            Return ResourceManager.GetString("PopupMenuKPIGraphicCylinder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuKPIGraphicFaces() As String
        Get
            Return ResourceManager.GetString("PopupMenuKPIGraphicFaces", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuKPIGraphicGauge() As String
        Get
            Return ResourceManager.GetString("PopupMenuKPIGraphicGauge", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuKPIGraphicNone() As String
        Get
            Return ResourceManager.GetString("PopupMenuKPIGraphicNone", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuKPIGraphicReversedCylinder() As String
        Get
            Return ResourceManager.GetString("PopupMenuKPIGraphicReversedCylinder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuKPIGraphicReversedGauge() As String
        Get
            Return ResourceManager.GetString("PopupMenuKPIGraphicReversedGauge", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuKPIGraphicReversedStatusArrow() As String
        Get
            Return ResourceManager.GetString("PopupMenuKPIGraphicReversedStatusArrow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuKPIGraphicReversedThermometer() As String
        Get
            Return ResourceManager.GetString("PopupMenuKPIGraphicReversedThermometer", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuKPIGraphicRoadSigns() As String
        Get
            Return ResourceManager.GetString("PopupMenuKPIGraphicRoadSigns", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuKPIGraphicServerDefined() As String
        Get
            Return ResourceManager.GetString("PopupMenuKPIGraphicServerDefined", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuKPIGraphicShapes() As String
        Get
            Return ResourceManager.GetString("PopupMenuKPIGraphicShapes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuKPIGraphicStandardArrow() As String
        Get
            Return ResourceManager.GetString("PopupMenuKPIGraphicStandardArrow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuKPIGraphicStatusArrow() As String
        Get
            Return ResourceManager.GetString("PopupMenuKPIGraphicStatusArrow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuKPIGraphicThermometer() As String
        Get
            Return ResourceManager.GetString("PopupMenuKPIGraphicThermometer", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuKPIGraphicTrafficLights() As String
        Get
            Return ResourceManager.GetString("PopupMenuKPIGraphicTrafficLights", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuKPIGraphicVarianceArrow() As String
        Get
            Return ResourceManager.GetString("PopupMenuKPIGraphicVarianceArrow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuMore() As String
        Get
            Return ResourceManager.GetString("PopupMenuMore", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuMovetoBeginning() As String
        Get
            Return ResourceManager.GetString("PopupMenuMovetoBeginning", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuMovetoEnd() As String
        Get
            Return ResourceManager.GetString("PopupMenuMovetoEnd", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuMovetoLeft() As String
        Get
            Return ResourceManager.GetString("PopupMenuMovetoLeft", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuMovetoRight() As String
        Get
            Return ResourceManager.GetString("PopupMenuMovetoRight", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuRefreshData() As String
        Get
            Return ResourceManager.GetString("PopupMenuRefreshData", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuRemoveAllSortByColumn() As String
        Get
            Return ResourceManager.GetString("PopupMenuRemoveAllSortByColumn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuShowExpression() As String
        Get
            Return ResourceManager.GetString("PopupMenuShowExpression", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuShowFieldList() As String
        Get
            Return ResourceManager.GetString("PopupMenuShowFieldList", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuShowFilter() As String
        Get
            Return ResourceManager.GetString("PopupMenuShowFilter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuShowPrefilter() As String
        Get
            Return ResourceManager.GetString("PopupMenuShowPrefilter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuSortAscending() As String
        Get
            Return ResourceManager.GetString("PopupMenuSortAscending", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuSortBySummary() As String
        Get
            Return ResourceManager.GetString("PopupMenuSortBySummary", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuSortDescending() As String
        Get
            Return ResourceManager.GetString("PopupMenuSortDescending", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuSortFieldByColumn() As String
        Get
            Return ResourceManager.GetString("PopupMenuSortFieldByColumn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuSortFieldByRow() As String
        Get
            Return ResourceManager.GetString("PopupMenuSortFieldByRow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuSummaryType() As String
        Get
            Return ResourceManager.GetString("PopupMenuSummaryType", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuUnfixColumnLeft() As String
        Get
            Return ResourceManager.GetString("PopupMenuUnfixColumnLeft", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuUnfixColumnRight() As String
        Get
            Return ResourceManager.GetString("PopupMenuUnfixColumnRight", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuUnfixRowBottom() As String
        Get
            Return ResourceManager.GetString("PopupMenuUnfixRowBottom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PopupMenuUnfixRowTop() As String
        Get
            Return ResourceManager.GetString("PopupMenuUnfixRowTop", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrefilterFormCaption() As String
        Get
            Return ResourceManager.GetString("PrefilterFormCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrefilterInvalidCriteria() As String
        Get
            Return ResourceManager.GetString("PrefilterInvalidCriteria", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrefilterInvalidProperty() As String
        Get
            Return ResourceManager.GetString("PrefilterInvalidProperty", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesigner() As String
        Get
            Return ResourceManager.GetString("PrintDesigner", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerCategoryDefault() As String
        Get
            Return ResourceManager.GetString("PrintDesignerCategoryDefault", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerCategoryFieldValues() As String
        Get
            Return ResourceManager.GetString("PrintDesignerCategoryFieldValues", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerCategoryHeaders() As String
        Get
            Return ResourceManager.GetString("PrintDesignerCategoryHeaders", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerCategoryLines() As String
        Get
            Return ResourceManager.GetString("PrintDesignerCategoryLines", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerColumnAreaOnEveryPage() As String
        Get
            Return ResourceManager.GetString("PrintDesignerColumnAreaOnEveryPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerColumnHeaders() As String
        Get
            Return ResourceManager.GetString("PrintDesignerColumnHeaders", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerDataHeaders() As String
        Get
            Return ResourceManager.GetString("PrintDesignerDataHeaders", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerFilterHeaders() As String
        Get
            Return ResourceManager.GetString("PrintDesignerFilterHeaders", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerHeadersOnEveryPage() As String
        Get
            Return ResourceManager.GetString("PrintDesignerHeadersOnEveryPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerHorizontalLines() As String
        Get
            Return ResourceManager.GetString("PrintDesignerHorizontalLines", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerMergeColumnFieldValues() As String
        Get
            Return ResourceManager.GetString("PrintDesignerMergeColumnFieldValues", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerMergeRowFieldValues() As String
        Get
            Return ResourceManager.GetString("PrintDesignerMergeRowFieldValues", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerPageBehavior() As String
        Get
            Return ResourceManager.GetString("PrintDesignerPageBehavior", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerPageOptions() As String
        Get
            Return ResourceManager.GetString("PrintDesignerPageOptions", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerRowAreaOnEveryPage() As String
        Get
            Return ResourceManager.GetString("PrintDesignerRowAreaOnEveryPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerRowHeaders() As String
        Get
            Return ResourceManager.GetString("PrintDesignerRowHeaders", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerUnusedFilterFields() As String
        Get
            Return ResourceManager.GetString("PrintDesignerUnusedFilterFields", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerUsePrintAppearance() As String
        Get
            Return ResourceManager.GetString("PrintDesignerUsePrintAppearance", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDesignerVerticalLines() As String
        Get
            Return ResourceManager.GetString("PrintDesignerVerticalLines", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RowArea() As String
        Get
            Return ResourceManager.GetString("RowArea", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RowHeadersCustomization() As String
        Get
            Return ResourceManager.GetString("RowHeadersCustomization", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SearchBoxText() As String
        Get
            Return ResourceManager.GetString("SearchBoxText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SearchForField() As String
        Get
            Return ResourceManager.GetString("SearchForField", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ServerRequestError() As String
        Get
            Return ResourceManager.GetString("ServerRequestError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property StatusBad() As String
        Get
            Return ResourceManager.GetString("StatusBad", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property StatusGood() As String
        Get
            Return ResourceManager.GetString("StatusGood", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property StatusNeutral() As String
        Get
            Return ResourceManager.GetString("StatusNeutral", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryAverage() As String
        Get
            Return ResourceManager.GetString("SummaryAverage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryCount() As String
        Get
            Return ResourceManager.GetString("SummaryCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryCountDistinct() As String
        Get
            Return ResourceManager.GetString("SummaryCountDistinct", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryCustom() As String
        Get
            Return ResourceManager.GetString("SummaryCustom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryFilterApplyToSpecificLevel() As String
        Get
            Return ResourceManager.GetString("SummaryFilterApplyToSpecificLevel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryFilterClearButton() As String
        Get
            Return ResourceManager.GetString("SummaryFilterClearButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryFilterColumnField() As String
        Get
            Return ResourceManager.GetString("SummaryFilterColumnField", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryFilterLabelValues() As String
        Get
            Return ResourceManager.GetString("SummaryFilterLabelValues", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryFilterLegendHidden() As String
        Get
            Return ResourceManager.GetString("SummaryFilterLegendHidden", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryFilterLegendVisible() As String
        Get
            Return ResourceManager.GetString("SummaryFilterLegendVisible", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryFilterMaxValueCount() As String
        Get
            Return ResourceManager.GetString("SummaryFilterMaxValueCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryFilterMaxVisibleCount() As String
        Get
            Return ResourceManager.GetString("SummaryFilterMaxVisibleCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryFilterRangeFrom() As String
        Get
            Return ResourceManager.GetString("SummaryFilterRangeFrom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryFilterRangeTo() As String
        Get
            Return ResourceManager.GetString("SummaryFilterRangeTo", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryFilterRowField() As String
        Get
            Return ResourceManager.GetString("SummaryFilterRowField", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryMax() As String
        Get
            Return ResourceManager.GetString("SummaryMax", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryMedian() As String
        Get
            Return ResourceManager.GetString("SummaryMedian", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryMin() As String
        Get
            Return ResourceManager.GetString("SummaryMin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryMode() As String
        Get
            Return ResourceManager.GetString("SummaryMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryStdDev() As String
        Get
            Return ResourceManager.GetString("SummaryStdDev", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryStdDevp() As String
        Get
            Return ResourceManager.GetString("SummaryStdDevp", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummarySum() As String
        Get
            Return ResourceManager.GetString("SummarySum", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryVar() As String
        Get
            Return ResourceManager.GetString("SummaryVar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SummaryVarp() As String
        Get
            Return ResourceManager.GetString("SummaryVarp", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TopValueOthersRow() As String
        Get
            Return ResourceManager.GetString("TopValueOthersRow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Total() As String
        Get
            Return ResourceManager.GetString("Total", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TotalFormat() As String
        Get
            Return ResourceManager.GetString("TotalFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TotalFormatAverage() As String
        Get
            Return ResourceManager.GetString("TotalFormatAverage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TotalFormatCount() As String
        Get
            Return ResourceManager.GetString("TotalFormatCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TotalFormatCountDistinct() As String
        Get
            Return ResourceManager.GetString("TotalFormatCountDistinct", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TotalFormatCustom() As String
        Get
            Return ResourceManager.GetString("TotalFormatCustom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TotalFormatMax() As String
        Get
            Return ResourceManager.GetString("TotalFormatMax", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TotalFormatMedian() As String
        Get
            Return ResourceManager.GetString("TotalFormatMedian", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TotalFormatMin() As String
        Get
            Return ResourceManager.GetString("TotalFormatMin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TotalFormatMode() As String
        Get
            Return ResourceManager.GetString("TotalFormatMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TotalFormatStdDev() As String
        Get
            Return ResourceManager.GetString("TotalFormatStdDev", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TotalFormatStdDevp() As String
        Get
            Return ResourceManager.GetString("TotalFormatStdDevp", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TotalFormatSum() As String
        Get
            Return ResourceManager.GetString("TotalFormatSum", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TotalFormatVar() As String
        Get
            Return ResourceManager.GetString("TotalFormatVar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TotalFormatVarp() As String
        Get
            Return ResourceManager.GetString("TotalFormatVarp", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrendGoingDown() As String
        Get
            Return ResourceManager.GetString("TrendGoingDown", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrendGoingUp() As String
        Get
            Return ResourceManager.GetString("TrendGoingUp", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TrendNoChange() As String
        Get
            Return ResourceManager.GetString("TrendNoChange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ValueError() As String
        Get
            Return ResourceManager.GetString("ValueError", resourceCulture)
        End Get
    End Property
End Class
