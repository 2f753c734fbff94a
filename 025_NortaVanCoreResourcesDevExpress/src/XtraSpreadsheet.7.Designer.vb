Partial Public Class XtraSpreadsheet

    Public Shared ReadOnly Property MenuCmd_FormatColumnWidthDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatColumnWidthDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatDecreaseIndent() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatDecreaseIndent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatDecreaseIndentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatDecreaseIndentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatDefaultColumnWidth() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatDefaultColumnWidth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatDefaultColumnWidthDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatDefaultColumnWidthDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatFillColor() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatFillColor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatFillColorDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatFillColorDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatIncreaseIndent() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatIncreaseIndent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatIncreaseIndentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatIncreaseIndentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatLeftBorder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatLeftBorder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatLeftBorderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatLeftBorderDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNoBorders() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNoBorders", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNoBordersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNoBordersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumber() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumber", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberAccounting() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberAccounting", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberAccountingCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberAccountingCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberAccountingCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberAccountingCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberAccountingCurrency() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberAccountingCurrency", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberAccountingCurrencyDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberAccountingCurrencyDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberAccountingDefaultDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberAccountingDefaultDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberAccountingDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberAccountingDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberAccountingEuro() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberAccountingEuro", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberAccountingEuroDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberAccountingEuroDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberAccountingPRC() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberAccountingPRC", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberAccountingPRCDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberAccountingPRCDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberAccountingSwiss() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberAccountingSwiss", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberAccountingSwissDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberAccountingSwissDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberAccountingUK() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberAccountingUK", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberAccountingUKDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberAccountingUKDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberAccountingUS() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberAccountingUS", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberAccountingUSDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberAccountingUSDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberCommaStyle() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberCommaStyle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberCommaStyleDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberCommaStyleDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberDecimal() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberDecimal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberDecimalDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberDecimalDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberDecreaseDecimal() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberDecreaseDecimal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberDecreaseDecimalDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberDecreaseDecimalDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberFraction() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberFraction", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberFractionDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberFractionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberGeneral() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberGeneral", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberGeneralDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberGeneralDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberIncreaseDecimal() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberIncreaseDecimal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberIncreaseDecimalDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberIncreaseDecimalDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberLongDate() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberLongDate", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberLongDateDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberLongDateDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberPercent() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberPercent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberPercentage() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberPercentage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberPercentageDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberPercentageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberPercentDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberPercentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberScientific() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberScientific", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberScientificDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberScientificDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberShortDate() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberShortDate", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberShortDateDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberShortDateDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberText() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberTextDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberTextDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberTime() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberTime", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatNumberTimeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatNumberTimeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatOutsideBorders() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatOutsideBorders", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatOutsideBordersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatOutsideBordersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatRemoveHyperlinks() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatRemoveHyperlinks", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatRemoveHyperlinksDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatRemoveHyperlinksDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatRightBorder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatRightBorder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatRightBorderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatRightBorderDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatRowHeight() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatRowHeight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatRowHeightDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatRowHeightDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatTabColor() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatTabColor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatTabColorDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatTabColorDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatThickBorder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatThickBorder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatThickBorderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatThickBorderDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatTopAndBottomBorder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatTopAndBottomBorder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatTopAndBottomBorderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatTopAndBottomBorderDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatTopAndDoubleBottomBorder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatTopAndDoubleBottomBorder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatTopAndDoubleBottomBorderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatTopAndDoubleBottomBorderDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatTopAndThickBottomBorder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatTopAndThickBottomBorder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatTopAndThickBottomBorderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatTopAndThickBottomBorderDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatTopBorder() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatTopBorder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatTopBorderDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatTopBorderDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatWrapText() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatWrapText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FormatWrapTextDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FormatWrapTextDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsAutoSumCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsAutoSumCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsAutoSumCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsAutoSumCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsCompatibilityCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsCompatibilityCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsCompatibilityCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsCompatibilityCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsCubeCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsCubeCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsCubeCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsCubeCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsDateAndTimeCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsDateAndTimeCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsDateAndTimeCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsDateAndTimeCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsEngineeringCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsEngineeringCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsEngineeringCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsEngineeringCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsFinancialCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsFinancialCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsFinancialCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsFinancialCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInformationCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInformationCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInformationCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInformationCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertAverage() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertAverage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertAverageDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertAverageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertCount() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertCount", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertCountDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertCountDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertCountNumbers() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertCountNumbers", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertCountNumbersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertCountNumbersDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertMax() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertMax", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertMaxDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertMaxDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertMin() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertMin", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertMinDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertMinDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertProduct() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertProduct", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertProductDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertProductDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertSpecificFunction() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertSpecificFunction", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertSpecificFunctionDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertSpecificFunctionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertStdDev() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertStdDev", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertStdDevDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertStdDevDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertStdDevp() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertStdDevp", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertStdDevpDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertStdDevpDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertSum() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertSum", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertSumDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertSumDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertVar() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertVar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertVarDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertVarDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertVarp() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertVarp", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsInsertVarpDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsInsertVarpDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsLogicalCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsLogicalCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsLogicalCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsLogicalCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsLookupAndReferenceCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsLookupAndReferenceCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsLookupAndReferenceCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsLookupAndReferenceCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsMathAndTrigonometryCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsMathAndTrigonometryCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsMathAndTrigonometryCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsMathAndTrigonometryCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsMoreCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsMoreCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsMoreCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsMoreCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsStatisticalCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsStatisticalCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsStatisticalCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsStatisticalCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsTextCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsTextCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsTextCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsTextCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsWebCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsWebCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_FunctionsWebCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_FunctionsWebCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_GroupCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_GroupCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_GroupCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_GroupCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_GroupFormCaption() As String
        Get
            Return ResourceManager.GetString("MenuCmd_GroupFormCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HeaderFooterFormatPicture() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HeaderFooterFormatPicture", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HeaderFooterFormatPictureDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HeaderFooterFormatPictureDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HeaderFooterInsertPicture() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HeaderFooterInsertPicture", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HeaderFooterInsertPictureDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HeaderFooterInsertPictureDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HideAndUnhideCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HideAndUnhideCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HideAndUnhideCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HideAndUnhideCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HideColumns() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HideColumns", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HideColumnsContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HideColumnsContextMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HideColumnsContextMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HideColumnsContextMenuItemDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HideColumnsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HideColumnsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HideDetailCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HideDetailCommandDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HideDetailModeCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HideDetailModeCommand", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HideFieldListPanelPivotTableContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HideFieldListPanelPivotTableContextMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HideRows() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HideRows", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HideRowsContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HideRowsContextMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HideRowsContextMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HideRowsContextMenuItemDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HideRowsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HideRowsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HideSheet() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HideSheet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HideSheetContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HideSheetContextMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HideSheetContextMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HideSheetContextMenuItemDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_HideSheetDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_HideSheetDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertCells() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertCells", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertCellsCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertCellsCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertCellsCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertCellsCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertCellsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertCellsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartArea() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartArea", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartArea2DCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartArea2DCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartArea2DCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartArea2DCommandGroupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartArea3D() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartArea3D", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartArea3DCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartArea3DCommandGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_InsertChartArea3DCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_InsertChartArea3DCommandGroupDescription", resourceCulture)
        End Get
    End Property
End Class
