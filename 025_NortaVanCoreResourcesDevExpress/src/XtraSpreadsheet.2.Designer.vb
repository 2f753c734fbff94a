Partial Public Class XtraSpreadsheet

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_RedCross() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_RedCross", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_RedCrossSymbol() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_RedCrossSymbol", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_RedDiamond() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_RedDiamond", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_RedDownArrow() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_RedDownArrow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_RedDownTriangle() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_RedDownTriangle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_RedFlag() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_RedFlag", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_RedTrafficLight() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_RedTrafficLight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_SignalMeterWithFourFilledBars() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_SignalMeterWithFourFilledBars", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_SignalMeterWithNoFilledBars() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_SignalMeterWithNoFilledBars", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_SignalMeterWithOneFilledBar() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_SignalMeterWithOneFilledBar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_SignalMeterWithThreeFilledBars() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_SignalMeterWithThreeFilledBars", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_SignalMeterWithTwoFilledBars() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_SignalMeterWithTwoFilledBars", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_SilverStar() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_SilverStar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_ThreeFilledBoxes() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_ThreeFilledBoxes", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_TwoFilledBoxes() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_TwoFilledBoxes", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_WhiteCircle() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_WhiteCircle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_YellowCircle() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_YellowCircle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_YellowDash() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_YellowDash", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_YellowDownInclineArrow() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_YellowDownInclineArrow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_YellowExclamation() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_YellowExclamation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_YellowExclamationSymbol() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_YellowExclamationSymbol", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_YellowFlag() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_YellowFlag", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_YellowSideArrow() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_YellowSideArrow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_YellowTrafficLight() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_YellowTrafficLight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_YellowTriangle() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_YellowTriangle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_YellowUpInclineArrow() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_YellowUpInclineArrow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingIconSetToolTips_ZeroFilledBoxes() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingIconSetToolTips_ZeroFilledBoxes", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_1StdDevAboveAverageCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_1StdDevAboveAverageCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_1StdDevBelowAverageCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_1StdDevBelowAverageCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_2StdDevAboveAverageCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_2StdDevAboveAverageCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_2StdDevBelowAverageCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_2StdDevBelowAverageCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_3StdDevAboveAverageCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_3StdDevAboveAverageCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_3StdDevBelowAverageCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_3StdDevBelowAverageCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_AboveAverageCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_AboveAverageCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_BelowAverageCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_BelowAverageCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_BottomCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_BottomCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_CaptionCancel() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_CaptionCancel", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_CaptionClose() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_CaptionClose", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_CellValueBeginsWithCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_CellValueBeginsWithCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_CellValueBetweenCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_CellValueBetweenCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_CellValueCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_CellValueCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_CellValueContainsCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_CellValueContainsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_CellValueDoesNotContainCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_CellValueDoesNotContainCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_CellValueEndsWithCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_CellValueEndsWithCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_CellValueNotBetweenCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_CellValueNotBetweenCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_ColorScaleCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_ColorScaleCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_ContainBlankCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_ContainBlankCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_ContainErrorCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_ContainErrorCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_ContainNoBlanksCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_ContainNoBlanksCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_ContainNoErrorsCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_ContainNoErrorsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_CurrentSelection() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_CurrentSelection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_DataBarCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_DataBarCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_DuplicateValuesCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_DuplicateValuesCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_EqualOrAboveAverageCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_EqualOrAboveAverageCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_EqualOrBelowAverageCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_EqualOrBelowAverageCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_FormulaCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_FormulaCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_IconSetCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_IconSetCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_Last7DaysCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_Last7DaysCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_PivotTable() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_PivotTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_Table() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_Table", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_ThisPivotTable() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_ThisPivotTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_ThisTable() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_ThisTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_ThisWorksheet() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_ThisWorksheet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_TopCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_TopCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_UniqueValuesCaption() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_UniqueValuesCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingRulesManagerForm_Worksheet() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingRulesManagerForm_Worksheet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingStyle_GreenFillWithDarkGreenText() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingStyle_GreenFillWithDarkGreenText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingStyle_LightRedFill() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingStyle_LightRedFill", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingStyle_LightRedFillWithDarkRedText() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingStyle_LightRedFillWithDarkRedText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingStyle_RedBorder() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingStyle_RedBorder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingStyle_RedText() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingStyle_RedText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionalFormattingStyle_YellowFillWithDarkYellowText() As String
        Get
            Return ResourceManager.GetString("ConditionalFormattingStyle_YellowFillWithDarkYellowText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConditionFormattingFormatCellsForm_FontDescription() As String
        Get
            Return ResourceManager.GetString("ConditionFormattingFormatCellsForm_FontDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataFieldSettingsPivotTableForm_BaseItemNext() As String
        Get
            Return ResourceManager.GetString("DataFieldSettingsPivotTableForm_BaseItemNext", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataFieldSettingsPivotTableForm_BaseItemPrevious() As String
        Get
            Return ResourceManager.GetString("DataFieldSettingsPivotTableForm_BaseItemPrevious", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataFieldSettingsPivotTableForm_PartOfCustomName() As String
        Get
            Return ResourceManager.GetString("DataFieldSettingsPivotTableForm_PartOfCustomName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataFieldSettingsPivotTableForm_ShowValueAsNoCalculation() As String
        Get
            Return ResourceManager.GetString("DataFieldSettingsPivotTableForm_ShowValueAsNoCalculation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataFieldSettingsPivotTableForm_ShowValueDifference() As String
        Get
            Return ResourceManager.GetString("DataFieldSettingsPivotTableForm_ShowValueDifference", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataFieldSettingsPivotTableForm_ShowValueIndex() As String
        Get
            Return ResourceManager.GetString("DataFieldSettingsPivotTableForm_ShowValueIndex", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataFieldSettingsPivotTableForm_ShowValuePercent() As String
        Get
            Return ResourceManager.GetString("DataFieldSettingsPivotTableForm_ShowValuePercent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataFieldSettingsPivotTableForm_ShowValuePercentDifference() As String
        Get
            Return ResourceManager.GetString("DataFieldSettingsPivotTableForm_ShowValuePercentDifference", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataFieldSettingsPivotTableForm_ShowValuePercentOfColumn() As String
        Get
            Return ResourceManager.GetString("DataFieldSettingsPivotTableForm_ShowValuePercentOfColumn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataFieldSettingsPivotTableForm_ShowValuePercentOfParent() As String
        Get
            Return ResourceManager.GetString("DataFieldSettingsPivotTableForm_ShowValuePercentOfParent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataFieldSettingsPivotTableForm_ShowValuePercentOfParentColumn() As String
        Get
            Return ResourceManager.GetString("DataFieldSettingsPivotTableForm_ShowValuePercentOfParentColumn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataFieldSettingsPivotTableForm_ShowValuePercentOfParentRow() As String
        Get
            Return ResourceManager.GetString("DataFieldSettingsPivotTableForm_ShowValuePercentOfParentRow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataFieldSettingsPivotTableForm_ShowValuePercentOfRow() As String
        Get
            Return ResourceManager.GetString("DataFieldSettingsPivotTableForm_ShowValuePercentOfRow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataFieldSettingsPivotTableForm_ShowValuePercentOfRunningTotal() As String
        Get
            Return ResourceManager.GetString("DataFieldSettingsPivotTableForm_ShowValuePercentOfRunningTotal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataFieldSettingsPivotTableForm_ShowValuePercentOfTotal() As String
        Get
            Return ResourceManager.GetString("DataFieldSettingsPivotTableForm_ShowValuePercentOfTotal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataFieldSettingsPivotTableForm_ShowValueRankAscending() As String
        Get
            Return ResourceManager.GetString("DataFieldSettingsPivotTableForm_ShowValueRankAscending", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataFieldSettingsPivotTableForm_ShowValueRankDescending() As String
        Get
            Return ResourceManager.GetString("DataFieldSettingsPivotTableForm_ShowValueRankDescending", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataFieldSettingsPivotTableForm_ShowValueRunningTotal() As String
        Get
            Return ResourceManager.GetString("DataFieldSettingsPivotTableForm_ShowValueRunningTotal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultChartsheetName() As String
        Get
            Return ResourceManager.GetString("DefaultChartsheetName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultDocumentName() As String
        Get
            Return ResourceManager.GetString("DefaultDocumentName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultInitialTableColumnNamePrefix() As String
        Get
            Return ResourceManager.GetString("DefaultInitialTableColumnNamePrefix", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultRecoveredWorksheetName() As String
        Get
            Return ResourceManager.GetString("DefaultRecoveredWorksheetName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultWorksheetName() As String
        Get
            Return ResourceManager.GetString("DefaultWorksheetName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property EditConditionalFormattingRuleForm_FormTitle() As String
        Get
            Return ResourceManager.GetString("EditConditionalFormattingRuleForm_FormTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property EditSpreadsheetMailMergeParameter_Text() As String
        Get
            Return ResourceManager.GetString("EditSpreadsheetMailMergeParameter_Text", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldAndDataFieldSettingsPivotTableForm_FunctionAverage() As String
        Get
            Return ResourceManager.GetString("FieldAndDataFieldSettingsPivotTableForm_FunctionAverage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldAndDataFieldSettingsPivotTableForm_FunctionCount() As String
        Get
            Return ResourceManager.GetString("FieldAndDataFieldSettingsPivotTableForm_FunctionCount", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldAndDataFieldSettingsPivotTableForm_FunctionCountNumbers() As String
        Get
            Return ResourceManager.GetString("FieldAndDataFieldSettingsPivotTableForm_FunctionCountNumbers", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldAndDataFieldSettingsPivotTableForm_FunctionDefault() As String
        Get
            Return ResourceManager.GetString("FieldAndDataFieldSettingsPivotTableForm_FunctionDefault", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldAndDataFieldSettingsPivotTableForm_FunctionMax() As String
        Get
            Return ResourceManager.GetString("FieldAndDataFieldSettingsPivotTableForm_FunctionMax", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldAndDataFieldSettingsPivotTableForm_FunctionMin() As String
        Get
            Return ResourceManager.GetString("FieldAndDataFieldSettingsPivotTableForm_FunctionMin", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldAndDataFieldSettingsPivotTableForm_FunctionProduct() As String
        Get
            Return ResourceManager.GetString("FieldAndDataFieldSettingsPivotTableForm_FunctionProduct", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldAndDataFieldSettingsPivotTableForm_FunctionStdDev() As String
        Get
            Return ResourceManager.GetString("FieldAndDataFieldSettingsPivotTableForm_FunctionStdDev", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldAndDataFieldSettingsPivotTableForm_FunctionStdDevp() As String
        Get
            Return ResourceManager.GetString("FieldAndDataFieldSettingsPivotTableForm_FunctionStdDevp", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldAndDataFieldSettingsPivotTableForm_FunctionSum() As String
        Get
            Return ResourceManager.GetString("FieldAndDataFieldSettingsPivotTableForm_FunctionSum", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldAndDataFieldSettingsPivotTableForm_FunctionVar() As String
        Get
            Return ResourceManager.GetString("FieldAndDataFieldSettingsPivotTableForm_FunctionVar", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldAndDataFieldSettingsPivotTableForm_FunctionVarp() As String
        Get
            Return ResourceManager.GetString("FieldAndDataFieldSettingsPivotTableForm_FunctionVarp", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldListDockPanel_Text() As String
        Get
            Return ResourceManager.GetString("FieldListDockPanel_Text", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_AllFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_AllFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_CSVFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_CSVFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_DocFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_DocFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_HtmlFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_HtmlFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_OpenDocumentFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_OpenDocumentFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_OpenXmlFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_OpenXmlFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_PdfFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_PdfFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_TextFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_TextFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_XlsbFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_XlsbFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_XlsmFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_XlsmFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_XltFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_XltFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_XltmFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_XltmFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_XltxFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_XltxFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_XmlSpreadsheet2003Files() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_XmlSpreadsheet2003Files", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FontStyle_Bold() As String
        Get
            Return ResourceManager.GetString("FontStyle_Bold", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FontStyle_BoldItalic() As String
        Get
            Return ResourceManager.GetString("FontStyle_BoldItalic", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FontStyle_Italic() As String
        Get
            Return ResourceManager.GetString("FontStyle_Italic", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FontStyle_Regular() As String
        Get
            Return ResourceManager.GetString("FontStyle_Regular", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_CategoryDescription_Accounting() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_CategoryDescription_Accounting", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_CategoryDescription_Currency() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_CategoryDescription_Currency", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_CategoryDescription_Custom() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_CategoryDescription_Custom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_CategoryDescription_Date() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_CategoryDescription_Date", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_CategoryDescription_Number() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_CategoryDescription_Number", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_CategoryDescription_Percentage() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_CategoryDescription_Percentage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_CategoryDescription_Time() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_CategoryDescription_Time", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_CurrencySymbol_None() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_CurrencySymbol_None", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_FractionAsEighths() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_FractionAsEighths", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_FractionAsHalves() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_FractionAsHalves", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_FractionAsHundredths() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_FractionAsHundredths", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_FractionAsQuarters() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_FractionAsQuarters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_FractionAsSixteenths() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_FractionAsSixteenths", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_FractionAsTenths() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_FractionAsTenths", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_FractionUpToOneDigit() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_FractionUpToOneDigit", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_FractionUpToThreeDigits() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_FractionUpToThreeDigits", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_FractionUpToTwoDigits() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_FractionUpToTwoDigits", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_HorizontalAlignmentCaption_Center() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_HorizontalAlignmentCaption_Center", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_HorizontalAlignmentCaption_CenterAcrossSelection() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_HorizontalAlignmentCaption_CenterAcrossSelection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_HorizontalAlignmentCaption_DistributedIndent() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_HorizontalAlignmentCaption_DistributedIndent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_HorizontalAlignmentCaption_Fill() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_HorizontalAlignmentCaption_Fill", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FormatCellsForm_HorizontalAlignmentCaption_General() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_HorizontalAlignmentCaption_General", resourceCulture)
        End Get
    End Property

End Class
