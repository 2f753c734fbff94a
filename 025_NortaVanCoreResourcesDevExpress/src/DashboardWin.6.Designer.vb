
Partial Public Class DashboardWin
    
    '''<summary>
    '''  Localizes a string.
    '''</summary>
    Public Shared ReadOnly Property DataSourceTypeObjectDescription() As String
        Get
            Return ResourceManager.GetString("DataSourceTypeObjectDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DataSourceTypeOlap() As String
        Get
            Return ResourceManager.GetString("DataSourceTypeOlap", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Localizes a string.
    '''</summary>
    Public Shared ReadOnly Property DataSourceTypeOlapDescription() As String
        Get
            Return ResourceManager.GetString("DataSourceTypeOlapDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DataSourceTypeSql() As String
        Get
            Return ResourceManager.GetString("DataSourceTypeSql", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Localizes a string.
    '''</summary>
    Public Shared ReadOnly Property DataSourceTypeSqlDescription() As String
        Get
            Return ResourceManager.GetString("DataSourceTypeSqlDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DataSourceTypeXmlSchema() As String
        Get
            Return ResourceManager.GetString("DataSourceTypeXmlSchema", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Localizes a string.
    '''</summary>
    Public Shared ReadOnly Property DataSourceTypeXmlSchemaDescription() As String
        Get
            Return ResourceManager.GetString("DataSourceTypeXmlSchemaDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DataSourceTypeXPO() As String
        Get
            Return ResourceManager.GetString("DataSourceTypeXPO", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Localizes a string.
    '''</summary>
    Public Shared ReadOnly Property DataSourceTypeXPODescription() As String
        Get
            Return ResourceManager.GetString("DataSourceTypeXPODescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Localizes a string.
    '''</summary>
    Public Shared ReadOnly Property DateFilterEditDateTimePeriodsCaption() As String
        Get
            Return ResourceManager.GetString("DateFilterEditDateTimePeriodsCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateFilterEditDateTimePeriodsDescription() As String
        Get
            Return ResourceManager.GetString("DateFilterEditDateTimePeriodsDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatDateFormatDefaultCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatDateFormatDefaultCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatDateFormatLongCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatDateFormatLongCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatDateFormatShortCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatDateFormatShortCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatDateTimeFormatDefaultCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatDateTimeFormatDefaultCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatDateTimeFormatLongCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatDateTimeFormatLongCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatDateTimeFormatShortCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatDateTimeFormatShortCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatDateTimeFormatTimeOnlyCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatDateTimeFormatTimeOnlyCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatDayOfWeekFormatAbbreviatedCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatDayOfWeekFormatAbbreviatedCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatDayOfWeekFormatDefaultCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatDayOfWeekFormatDefaultCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatDayOfWeekFormatFullCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatDayOfWeekFormatFullCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatDayOfWeekFormatNumericCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatDayOfWeekFormatNumericCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatMonthFormatAbbreviatedCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatMonthFormatAbbreviatedCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatMonthFormatDefaultCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatMonthFormatDefaultCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatMonthFormatFullCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatMonthFormatFullCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatMonthFormatNumericCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatMonthFormatNumericCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Locaslized string
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatQuarterFormatDefaultCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatQuarterFormatDefaultCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Locaslized string
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatQuarterFormatFullCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatQuarterFormatFullCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Locaslized string
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatQuarterFormatNumericCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatQuarterFormatNumericCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatYearFormatAbbreviatedCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatYearFormatAbbreviatedCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatYearFormatDefaultCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatYearFormatDefaultCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeFormatYearFormatFullCaption() As String
        Get
            Return ResourceManager.GetString("DateTimeFormatYearFormatFullCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeIntervalAll() As String
        Get
            Return ResourceManager.GetString("DateTimeIntervalAll", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeIntervalDay() As String
        Get
            Return ResourceManager.GetString("DateTimeIntervalDay", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeIntervalHour() As String
        Get
            Return ResourceManager.GetString("DateTimeIntervalHour", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeIntervalMinute() As String
        Get
            Return ResourceManager.GetString("DateTimeIntervalMinute", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeIntervalMonth() As String
        Get
            Return ResourceManager.GetString("DateTimeIntervalMonth", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeIntervalQuarter() As String
        Get
            Return ResourceManager.GetString("DateTimeIntervalQuarter", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeIntervalSecond() As String
        Get
            Return ResourceManager.GetString("DateTimeIntervalSecond", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimeIntervalYear() As String
        Get
            Return ResourceManager.GetString("DateTimeIntervalYear", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DateTimePeriodsNameTemplate() As String
        Get
            Return ResourceManager.GetString("DateTimePeriodsNameTemplate", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Locaslized string
    '''</summary>
    Public Shared ReadOnly Property DayLabelCaption() As String
        Get
            Return ResourceManager.GetString("DayLabelCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Локализованная строка
    '''</summary>
    Public Shared ReadOnly Property DaysLabelCaption() As String
        Get
            Return ResourceManager.GetString("DaysLabelCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DeltaIndicationModeGreaterIsGoodCaption() As String
        Get
            Return ResourceManager.GetString("DeltaIndicationModeGreaterIsGoodCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DeltaIndicationModeLessIsGoodCaption() As String
        Get
            Return ResourceManager.GetString("DeltaIndicationModeLessIsGoodCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DeltaIndicationModeNoIndicationCaption() As String
        Get
            Return ResourceManager.GetString("DeltaIndicationModeNoIndicationCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DeltaIndicationModeWarningIfGreaterCaption() As String
        Get
            Return ResourceManager.GetString("DeltaIndicationModeWarningIfGreaterCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DeltaIndicationModeWarningIfLessCaption() As String
        Get
            Return ResourceManager.GetString("DeltaIndicationModeWarningIfLessCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DeltaThresholdTypeAbsolute() As String
        Get
            Return ResourceManager.GetString("DeltaThresholdTypeAbsolute", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DeltaThresholdTypePercent() As String
        Get
            Return ResourceManager.GetString("DeltaThresholdTypePercent", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DeltaValueTypeAbsoluteVariationCaption() As String
        Get
            Return ResourceManager.GetString("DeltaValueTypeAbsoluteVariationCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DeltaValueTypeActualValueCaption() As String
        Get
            Return ResourceManager.GetString("DeltaValueTypeActualValueCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DeltaValueTypePercentOfTargetCaption() As String
        Get
            Return ResourceManager.GetString("DeltaValueTypePercentOfTargetCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DeltaValueTypePercentVariationCaption() As String
        Get
            Return ResourceManager.GetString("DeltaValueTypePercentVariationCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DeltaValueTypeTargetValueCaption() As String
        Get
            Return ResourceManager.GetString("DeltaValueTypeTargetValueCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DesignerActionListCreateBarsTransaction() As String
        Get
            Return ResourceManager.GetString("DesignerActionListCreateBarsTransaction", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DesignerActionListCreateRibbonTransaction() As String
        Get
            Return ResourceManager.GetString("DesignerActionListCreateRibbonTransaction", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DesignerActionListUpdateBarsTransaction() As String
        Get
            Return ResourceManager.GetString("DesignerActionListUpdateBarsTransaction", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DesignerActionListUpdateRibbonTransaction() As String
        Get
            Return ResourceManager.GetString("DesignerActionListUpdateRibbonTransaction", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DesignerActionMethodCreateBarsItem() As String
        Get
            Return ResourceManager.GetString("DesignerActionMethodCreateBarsItem", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DesignerActionMethodCreateRibbonItem() As String
        Get
            Return ResourceManager.GetString("DesignerActionMethodCreateRibbonItem", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DesignerActionMethodUpdateBarsItem() As String
        Get
            Return ResourceManager.GetString("DesignerActionMethodUpdateBarsItem", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DesignerActionMethodUpdateRibbonItem() As String
        Get
            Return ResourceManager.GetString("DesignerActionMethodUpdateRibbonItem", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DifferenceCalculationTargetFirst() As String
        Get
            Return ResourceManager.GetString("DifferenceCalculationTargetFirst", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DifferenceCalculationTargetLast() As String
        Get
            Return ResourceManager.GetString("DifferenceCalculationTargetLast", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DifferenceCalculationTargetNext() As String
        Get
            Return ResourceManager.GetString("DifferenceCalculationTargetNext", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DifferenceCalculationTargetPrevious() As String
        Get
            Return ResourceManager.GetString("DifferenceCalculationTargetPrevious", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DragAreaDashboardItemHasNotDataItemsMessage() As String
        Get
            Return ResourceManager.GetString("DragAreaDashboardItemHasNotDataItemsMessage", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DragAreaHasNotDashboardItemMessage() As String
        Get
            Return ResourceManager.GetString("DragAreaHasNotDashboardItemMessage", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DragItemCaptionTemplate() As String
        Get
            Return ResourceManager.GetString("DragItemCaptionTemplate", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DragItemFieldText() As String
        Get
            Return ResourceManager.GetString("DragItemFieldText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DragItemTextTemplate() As String
        Get
            Return ResourceManager.GetString("DragItemTextTemplate", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property EditExtractDataSourceHeaderDescription() As String
        Get
            Return ResourceManager.GetString("EditExtractDataSourceHeaderDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property EditorAutomaticValue() As String
        Get
            Return ResourceManager.GetString("EditorAutomaticValue", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property EditorCustomValue() As String
        Get
            Return ResourceManager.GetString("EditorCustomValue", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property EditorEmptyEnter() As String
        Get
            Return ResourceManager.GetString("EditorEmptyEnter", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property EntireRangePeriodCaption() As String
        Get
            Return ResourceManager.GetString("EntireRangePeriodCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ErrorDateTimePeriodDoesNotExists() As String
        Get
            Return ResourceManager.GetString("ErrorDateTimePeriodDoesNotExists", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ErrorHandlingServerModeIsDisabled() As String
        Get
            Return ResourceManager.GetString("ErrorHandlingServerModeIsDisabled", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ExactDateDateTimeFormatPattern() As String
        Get
            Return ResourceManager.GetString("ExactDateDateTimeFormatPattern", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ExactDateFormatDay() As String
        Get
            Return ResourceManager.GetString("ExactDateFormatDay", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ExactDateFormatHour() As String
        Get
            Return ResourceManager.GetString("ExactDateFormatHour", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ExactDateFormatMinute() As String
        Get
            Return ResourceManager.GetString("ExactDateFormatMinute", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ExactDateFormatMonth() As String
        Get
            Return ResourceManager.GetString("ExactDateFormatMonth", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ExactDateFormatQuarter() As String
        Get
            Return ResourceManager.GetString("ExactDateFormatQuarter", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ExactDateFormatSecond() As String
        Get
            Return ResourceManager.GetString("ExactDateFormatSecond", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ExactDateFormatYear() As String
        Get
            Return ResourceManager.GetString("ExactDateFormatYear", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ExtractPathRequest() As String
        Get
            Return ResourceManager.GetString("ExtractPathRequest", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FieldsDescriptionPrefix() As String
        Get
            Return ResourceManager.GetString("FieldsDescriptionPrefix", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FileFilterAll() As String
        Get
            Return ResourceManager.GetString("FileFilterAll", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FileFilterAllImages() As String
        Get
            Return ResourceManager.GetString("FileFilterAllImages", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FileFilterDashboards() As String
        Get
            Return ResourceManager.GetString("FileFilterDashboards", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FileFilterExtract() As String
        Get
            Return ResourceManager.GetString("FileFilterExtract", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FilterEditorDashboardItemTitleTemplate() As String
        Get
            Return ResourceManager.GetString("FilterEditorDashboardItemTitleTemplate", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FilterEditorMeasureTitleTemplate() As String
        Get
            Return ResourceManager.GetString("FilterEditorMeasureTitleTemplate", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FilterEditorVisibleDataFilterTitleTemplate() As String
        Get
            Return ResourceManager.GetString("FilterEditorVisibleDataFilterTitleTemplate", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceBlue() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceBlue", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceCustom() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceCustom", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceCyan() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceCyan", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceFontBlue() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceFontBlue", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceFontBold() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceFontBold", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceFontGrayed() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceFontGrayed", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceFontGreen() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceFontGreen", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceFontItalic() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceFontItalic", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceFontRed() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceFontRed", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceFontUnderline() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceFontUnderline", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceFontYellow() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceFontYellow", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceGradientBlue() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceGradientBlue", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceGradientCyan() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceGradientCyan", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceGradientGreen() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceGradientGreen", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceGradientOrange() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceGradientOrange", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceGradientPurple() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceGradientPurple", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceGradientRed() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceGradientRed", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceGradientTransparent() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceGradientTransparent", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceGradientYellow() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceGradientYellow", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceGray() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceGray", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceGreen() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceGreen", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceNone() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceNone", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceOrange() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceOrange", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearancePaleBlue() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearancePaleBlue", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearancePaleCyan() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearancePaleCyan", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearancePaleGray() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearancePaleGray", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearancePaleGreen() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearancePaleGreen", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearancePaleOrange() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearancePaleOrange", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearancePalePurple() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearancePalePurple", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearancePaleRed() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearancePaleRed", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearancePaleYellow() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearancePaleYellow", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearancePurple() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearancePurple", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceRed() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceRed", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAppearanceYellow() As String
        Get
            Return ResourceManager.GetString("FormatConditionAppearanceYellow", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Locaslized string
    '''</summary>
    Public Shared ReadOnly Property FormatConditionAutomaticValueType() As String
        Get
            Return ResourceManager.GetString("FormatConditionAutomaticValueType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionBarTemplate() As String
        Get
            Return ResourceManager.GetString("FormatConditionBarTemplate", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionBetweenAndCaption() As String
        Get
            Return ResourceManager.GetString("FormatConditionBetweenAndCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionColorRangeBarTemplate() As String
        Get
            Return ResourceManager.GetString("FormatConditionColorRangeBarTemplate", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionCustomAppearanceCaption() As String
        Get
            Return ResourceManager.GetString("FormatConditionCustomAppearanceCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionGradientRangeBarTemplate() As String
        Get
            Return ResourceManager.GetString("FormatConditionGradientRangeBarTemplate", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionMaximumCaption() As String
        Get
            Return ResourceManager.GetString("FormatConditionMaximumCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionMinimumCaption() As String
        Get
            Return ResourceManager.GetString("FormatConditionMinimumCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionMinMaxValueCaption() As String
        Get
            Return ResourceManager.GetString("FormatConditionMinMaxValueCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Locaslized string
    '''</summary>
    Public Shared ReadOnly Property FormatConditionNumberValueType() As String
        Get
            Return ResourceManager.GetString("FormatConditionNumberValueType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Locaslized string
    '''</summary>
    Public Shared ReadOnly Property FormatConditionPercentValueType() As String
        Get
            Return ResourceManager.GetString("FormatConditionPercentValueType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionRangeGradientTemplate() As String
        Get
            Return ResourceManager.GetString("FormatConditionRangeGradientTemplate", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionRangeGradientThreeColorsCaption() As String
        Get
            Return ResourceManager.GetString("FormatConditionRangeGradientThreeColorsCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionRangeGradientTwoColorsCaption() As String
        Get
            Return ResourceManager.GetString("FormatConditionRangeGradientTwoColorsCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionRangeSetNoStyleCaption() As String
        Get
            Return ResourceManager.GetString("FormatConditionRangeSetNoStyleCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionRangeSetRanges2Caption() As String
        Get
            Return ResourceManager.GetString("FormatConditionRangeSetRanges2Caption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionRangeSetRanges3Caption() As String
        Get
            Return ResourceManager.GetString("FormatConditionRangeSetRanges3Caption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionRangeSetRanges4Caption() As String
        Get
            Return ResourceManager.GetString("FormatConditionRangeSetRanges4Caption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionRangeSetRanges5Caption() As String
        Get
            Return ResourceManager.GetString("FormatConditionRangeSetRanges5Caption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionRangeSetTemplate() As String
        Get
            Return ResourceManager.GetString("FormatConditionRangeSetTemplate", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionTopBottomNCaption() As String
        Get
            Return ResourceManager.GetString("FormatConditionTopBottomNCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionTopBottomTemplate() As String
        Get
            Return ResourceManager.GetString("FormatConditionTopBottomTemplate", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatConditionUndefinedConditionException() As String
        Get
            Return ResourceManager.GetString("FormatConditionUndefinedConditionException", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleAllowNegativeAxis() As String
        Get
            Return ResourceManager.GetString("FormatRuleAllowNegativeAxis", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleApplyTo() As String
        Get
            Return ResourceManager.GetString("FormatRuleApplyTo", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleApplyToColumn() As String
        Get
            Return ResourceManager.GetString("FormatRuleApplyToColumn", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleApplyToRow() As String
        Get
            Return ResourceManager.GetString("FormatRuleApplyToRow", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleDataItemIsNotAvailable() As String
        Get
            Return ResourceManager.GetString("FormatRuleDataItemIsNotAvailable", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleDataItemsAll() As String
        Get
            Return ResourceManager.GetString("FormatRuleDataItemsAll", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleDrawAxis() As String
        Get
            Return ResourceManager.GetString("FormatRuleDrawAxis", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleFormatStyle() As String
        Get
            Return ResourceManager.GetString("FormatRuleFormatStyle", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleInvalidRule() As String
        Get
            Return ResourceManager.GetString("FormatRuleInvalidRule", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleInvalidRuleChanging() As String
        Get
            Return ResourceManager.GetString("FormatRuleInvalidRuleChanging", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleNegativeStyle() As String
        Get
            Return ResourceManager.GetString("FormatRuleNegativeStyle", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRulePercentOf() As String
        Get
            Return ResourceManager.GetString("FormatRulePercentOf", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleRangeAdd() As String
        Get
            Return ResourceManager.GetString("FormatRuleRangeAdd", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleRangeDelete() As String
        Get
            Return ResourceManager.GetString("FormatRuleRangeDelete", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleRangeGenerateRanges() As String
        Get
            Return ResourceManager.GetString("FormatRuleRangeGenerateRanges", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleRangeReverseStyles() As String
        Get
            Return ResourceManager.GetString("FormatRuleRangeReverseStyles", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleRangeSegmentNumber() As String
        Get
            Return ResourceManager.GetString("FormatRuleRangeSegmentNumber", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleRangeUsePercent() As String
        Get
            Return ResourceManager.GetString("FormatRuleRangeUsePercent", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleShowBarOnly() As String
        Get
            Return ResourceManager.GetString("FormatRuleShowBarOnly", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleStyle() As String
        Get
            Return ResourceManager.GetString("FormatRuleStyle", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleStyleAppearance() As String
        Get
            Return ResourceManager.GetString("FormatRuleStyleAppearance", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FormatRuleStyleIcons() As String
        Get
            Return ResourceManager.GetString("FormatRuleStyleIcons", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FromDatePeriodCaption() As String
        Get
            Return ResourceManager.GetString("FromDatePeriodCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FromToDatePeriodCaption() As String
        Get
            Return ResourceManager.GetString("FromToDatePeriodCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property GaugeCalculationAlongGauges() As String
        Get
            Return ResourceManager.GetString("GaugeCalculationAlongGauges", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property GlobalColorSchemeEditFormCaption() As String
        Get
            Return ResourceManager.GetString("GlobalColorSchemeEditFormCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property GridCalculationAlongRows() As String
        Get
            Return ResourceManager.GetString("GridCalculationAlongRows", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property GridCalculationAlongRowsAndSparklineArgument() As String
        Get
            Return ResourceManager.GetString("GridCalculationAlongRowsAndSparklineArgument", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property GridCalculationAlongSparklineArgument() As String
        Get
            Return ResourceManager.GetString("GridCalculationAlongSparklineArgument", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property GridCalculationAlongSparklineArgumentAndRows() As String
        Get
            Return ResourceManager.GetString("GridCalculationAlongSparklineArgumentAndRows", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property GridClearSortingMenuItemCaption() As String
        Get
            Return ResourceManager.GetString("GridClearSortingMenuItemCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property GridClearSortingMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("GridClearSortingMenuItemDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property GridColumnFitToContentMenuItemCaption() As String
        Get
            Return ResourceManager.GetString("GridColumnFitToContentMenuItemCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property GridColumnFitToContentMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("GridColumnFitToContentMenuItemDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property GridColumnFixedWidthMenuItemCaption() As String
        Get
            Return ResourceManager.GetString("GridColumnFixedWidthMenuItemCaption", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property GridColumnFixedWidthMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("GridColumnFixedWidthMenuItemDescription", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property GridColumnTotalAutoBarItemCaption() As String
        Get
            Return ResourceManager.GetString("GridColumnTotalAutoBarItemCaption", resourceCulture)
        End Get
    End Property
End Class
