Option Strict On
Option Explicit On


Partial Public Class XtraSpreadsheet
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarGradientBlue() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarGradientBlue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarGradientBlueDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarGradientBlueDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarGradientGreen() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarGradientGreen", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarGradientGreenDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarGradientGreenDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarGradientLightBlue() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarGradientLightBlue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarGradientLightBlueDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarGradientLightBlueDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarGradientOrange() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarGradientOrange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarGradientOrangeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarGradientOrangeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarGradientPurple() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarGradientPurple", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarGradientPurpleDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarGradientPurpleDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarGradientRed() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarGradientRed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarGradientRedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarGradientRedDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarsCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarsCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarsCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarsCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarsGradientFillCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarsGradientFillCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarsGradientFillCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarsGradientFillCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarSolidBlue() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarSolidBlue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarSolidBlueDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarSolidBlueDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarSolidGreen() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarSolidGreen", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarSolidGreenDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarSolidGreenDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarSolidLightBlue() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarSolidLightBlue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarSolidLightBlueDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarSolidLightBlueDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarSolidOrange() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarSolidOrange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarSolidOrangeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarSolidOrangeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarSolidPurple() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarSolidPurple", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarSolidPurpleDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarSolidPurpleDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarSolidRed() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarSolidRed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarSolidRedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarSolidRedDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarsSolidFillCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarsSolidFillCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDataBarsSolidFillCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDataBarsSolidFillCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDateOccurringRuleCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDateOccurringRuleCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDateOccurringRuleCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDateOccurringRuleCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDuplicateValuesRuleCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDuplicateValuesRuleCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingDuplicateValuesRuleCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingDuplicateValuesRuleCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingEqualToRuleCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingEqualToRuleCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingEqualToRuleCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingEqualToRuleCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingGreaterThanRuleCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingGreaterThanRuleCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingGreaterThanRuleCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingGreaterThanRuleCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingHighlightCellsRuleCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingHighlightCellsRuleCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingHighlightCellsRuleCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingHighlightCellsRuleCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetArrows3Colored() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetArrows3Colored", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetArrows3ColoredDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetArrows3ColoredDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetArrows3Grayed() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetArrows3Grayed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetArrows3GrayedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetArrows3GrayedDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetArrows4Colored() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetArrows4Colored", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetArrows4ColoredDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetArrows4ColoredDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetArrows4Grayed() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetArrows4Grayed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetArrows4GrayedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetArrows4GrayedDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetArrows5Colored() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetArrows5Colored", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetArrows5ColoredDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetArrows5ColoredDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetArrows5Grayed() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetArrows5Grayed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetArrows5GrayedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetArrows5GrayedDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetBoxes5() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetBoxes5", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetBoxes5Description() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetBoxes5Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetFlags3() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetFlags3", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetFlags3Description() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetFlags3Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetQuarters5() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetQuarters5", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetQuarters5Description() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetQuarters5Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetRatings4() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetRatings4", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetRatings4Description() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetRatings4Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetRatings5() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetRatings5", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetRatings5Description() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetRatings5Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetRedToBlack() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetRedToBlack", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetRedToBlackDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetRedToBlackDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetsCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetsCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetsCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetsCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetsDirectionalCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetsDirectionalCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetsDirectionalCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetsDirectionalCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetSigns3() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetSigns3", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetSigns3Description() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetSigns3Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetsIndicatorsCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetsIndicatorsCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetsIndicatorsCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetsIndicatorsCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetsRatingsCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetsRatingsCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetsRatingsCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetsRatingsCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetsShapesCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetsShapesCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetsShapesCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetsShapesCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetStars3() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetStars3", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetStars3Description() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetStars3Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetSymbols3() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetSymbols3", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetSymbols3Circled() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetSymbols3Circled", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetSymbols3CircledDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetSymbols3CircledDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetSymbols3Description() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetSymbols3Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetTrafficLights3() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetTrafficLights3", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetTrafficLights3Description() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetTrafficLights3Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetTrafficLights3Rimmed() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetTrafficLights3Rimmed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetTrafficLights3RimmedDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetTrafficLights3RimmedDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetTrafficLights4() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetTrafficLights4", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetTrafficLights4Description() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetTrafficLights4Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetTriangles3() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetTriangles3", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingIconSetTriangles3Description() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingIconSetTriangles3Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingLessThanRuleCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingLessThanRuleCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingLessThanRuleCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingLessThanRuleCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingRemove() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingRemove", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingRemoveCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingRemoveCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingRemoveCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingRemoveCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingRemoveDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingRemoveDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingRemoveFromSheet() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingRemoveFromSheet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingRemoveFromSheetDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingRemoveFromSheetDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingRulesManager() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingRulesManager", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingRulesManagerDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingRulesManagerDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingTextContainsRuleCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingTextContainsRuleCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingTextContainsRuleCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingTextContainsRuleCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingTop10PercentRuleCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingTop10PercentRuleCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingTop10PercentRuleCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingTop10PercentRuleCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingTop10RuleCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingTop10RuleCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingTop10RuleCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingTop10RuleCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingTopBottomRuleCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingTopBottomRuleCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ConditionalFormattingTopBottomRuleCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ConditionalFormattingTopBottomRuleCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_CountInfoStatusBarCommandCaptionPart() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CountInfoStatusBarCommandCaptionPart", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_CountInfoStatusBarCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CountInfoStatusBarCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_CreateDefinedNamesFromSelection() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CreateDefinedNamesFromSelection", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_CreateDefinedNamesFromSelectionDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CreateDefinedNamesFromSelectionDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFieldSettingsPivotTableContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFieldSettingsPivotTableContextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterAboveAverage() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterAboveAverage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterAboveAverageDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterAboveAverageDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterAllDatesInPeriodFilters() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterAllDatesInPeriodFilters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterAllDatesInPeriodFiltersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterAllDatesInPeriodFiltersDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterBeginsWith() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterBeginsWith", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterBeginsWithDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterBeginsWithDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterBelowAverage() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterBelowAverage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterBelowAverageDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterBelowAverageDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterBetween() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterBetween", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterBetweenDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterBetweenDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterBlanks() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterBlanks", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterClear() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterClear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterClearDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterClearDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterColumnClear() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterColumnClear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterColumnClearDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterColumnClearDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterContains() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterContains", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterContainsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterContainsDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterCustom() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterCustom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterCustomDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterCustomDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterDateAfter() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterDateAfter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterDateAfterDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterDateAfterDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterDateBefore() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterDateBefore", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterDateBeforeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterDateBeforeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterDateBetween() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterDateBetween", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterDateBetweenDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterDateBetweenDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterDateCustom() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterDateCustom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterDateCustomDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterDateCustomDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterDateEquals() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterDateEquals", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterDateEqualsDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterDateEqualsDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterDateFilters() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterDateFilters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_DataFilterDateFiltersDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DataFilterDateFiltersDescription", resourceCulture)
        End Get
    End Property
End Class
