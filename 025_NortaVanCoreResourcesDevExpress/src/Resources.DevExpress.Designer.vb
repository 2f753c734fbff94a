'''<summary>
'''  Represents a strongly typed resource class for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Class XtraEditors
	Private Shared resourceMan As Global.System.Resources.ResourceManager

	Private Shared resourceCulture As Global.System.Globalization.CultureInfo

	Friend Sub New()
	End Sub

	<Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
	Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
		Get
			If Object.ReferenceEquals(resourceMan, Nothing) Then
				Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.XtraEditors", GetType(XtraEditors).Assembly)
				resourceMan = temp
			End If
			Return resourceMan
		End Get
	End Property

	<Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
	Public Shared Property Culture() As Global.System.Globalization.CultureInfo
		Get
			Return resourceCulture
		End Get
		Set(ByVal value As Global.System.Globalization.CultureInfo)
			resourceCulture = value
		End Set
	End Property

	Public Shared ReadOnly Property AllRightsReserved() As String
		Get
			Return ResourceManager.GetString("AllRightsReserved", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Apply() As String
		Get
			Return ResourceManager.GetString("Apply", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CalcButtonBack() As String
		Get
			Return ResourceManager.GetString("CalcButtonBack", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CalcButtonC() As String
		Get
			Return ResourceManager.GetString("CalcButtonC", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CalcButtonCE() As String
		Get
			Return ResourceManager.GetString("CalcButtonCE", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CalcButtonMC() As String
		Get
			Return ResourceManager.GetString("CalcButtonMC", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CalcButtonMR() As String
		Get
			Return ResourceManager.GetString("CalcButtonMR", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CalcButtonMS() As String
		Get
			Return ResourceManager.GetString("CalcButtonMS", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CalcButtonMx() As String
		Get
			Return ResourceManager.GetString("CalcButtonMx", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CalcButtonSqrt() As String
		Get
			Return ResourceManager.GetString("CalcButtonSqrt", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CalcError() As String
		Get
			Return ResourceManager.GetString("CalcError", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CameraDesignTimeInfo() As String
		Get
			Return ResourceManager.GetString("CameraDesignTimeInfo", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CameraDeviceIsBusy() As String
		Get
			Return ResourceManager.GetString("CameraDeviceIsBusy", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CameraDeviceNotFound() As String
		Get
			Return ResourceManager.GetString("CameraDeviceNotFound", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CameraSettingsActiveDevice() As String
		Get
			Return ResourceManager.GetString("CameraSettingsActiveDevice", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CameraSettingsBrightness() As String
		Get
			Return ResourceManager.GetString("CameraSettingsBrightness", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CameraSettingsCaption() As String
		Get
			Return ResourceManager.GetString("CameraSettingsCaption", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CameraSettingsContrast() As String
		Get
			Return ResourceManager.GetString("CameraSettingsContrast", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CameraSettingsDefaults() As String
		Get
			Return ResourceManager.GetString("CameraSettingsDefaults", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CameraSettingsDesaturate() As String
		Get
			Return ResourceManager.GetString("CameraSettingsDesaturate", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CameraSettingsResolution() As String
		Get
			Return ResourceManager.GetString("CameraSettingsResolution", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Cancel() As String
		Get
			Return ResourceManager.GetString("Cancel", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CaptionError() As String
		Get
			Return ResourceManager.GetString("CaptionError", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ChartRangeControlClientInvalidGrid() As String
		Get
			Return ResourceManager.GetString("ChartRangeControlClientInvalidGrid", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ChartRangeControlClientNoData() As String
		Get
			Return ResourceManager.GetString("ChartRangeControlClientNoData", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ChartRangeControlClientRangeValidationMsg() As String
		Get
			Return ResourceManager.GetString("ChartRangeControlClientRangeValidationMsg", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CheckChecked() As String
		Get
			Return ResourceManager.GetString("CheckChecked", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CheckIndeterminate() As String
		Get
			Return ResourceManager.GetString("CheckIndeterminate", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property CheckUnchecked() As String
		Get
			Return ResourceManager.GetString("CheckUnchecked", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorPickBlueValidationMsg() As String
		Get
			Return ResourceManager.GetString("ColorPickBlueValidationMsg", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorPickBrightnessAxisName() As String
		Get
			Return ResourceManager.GetString("ColorPickBrightnessAxisName", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorPickBrightValidationMsg() As String
		Get
			Return ResourceManager.GetString("ColorPickBrightValidationMsg", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorPickColorHexValidationMsg() As String
		Get
			Return ResourceManager.GetString("ColorPickColorHexValidationMsg", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorPickGreenValidationMsg() As String
		Get
			Return ResourceManager.GetString("ColorPickGreenValidationMsg", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorPickHueAxisName() As String
		Get
			Return ResourceManager.GetString("ColorPickHueAxisName", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorPickHueValidationMsg() As String
		Get
			Return ResourceManager.GetString("ColorPickHueValidationMsg", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorPickLuminanceAxisName() As String
		Get
			Return ResourceManager.GetString("ColorPickLuminanceAxisName", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorPickOpacityAxisName() As String
		Get
			Return ResourceManager.GetString("ColorPickOpacityAxisName", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorPickOpacityValidationMsg() As String
		Get
			Return ResourceManager.GetString("ColorPickOpacityValidationMsg", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorPickPopupAutomaticItemCaption() As String
		Get
			Return ResourceManager.GetString("ColorPickPopupAutomaticItemCaption", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorPickPopupMoreColorsItemCaption() As String
		Get
			Return ResourceManager.GetString("ColorPickPopupMoreColorsItemCaption", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorPickPopupRecentColorsGroupCaption() As String
		Get
			Return ResourceManager.GetString("ColorPickPopupRecentColorsGroupCaption", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorPickPopupStandardColorsGroupCaption() As String
		Get
			Return ResourceManager.GetString("ColorPickPopupStandardColorsGroupCaption", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorPickPopupThemeColorsGroupCaption() As String
		Get
			Return ResourceManager.GetString("ColorPickPopupThemeColorsGroupCaption", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorPickRedValidationMsg() As String
		Get
			Return ResourceManager.GetString("ColorPickRedValidationMsg", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorPickSaturationAxisName() As String
		Get
			Return ResourceManager.GetString("ColorPickSaturationAxisName", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorPickSaturationValidationMsg() As String
		Get
			Return ResourceManager.GetString("ColorPickSaturationValidationMsg", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorScaleBlueWhiteRed() As String
		Get
			Return ResourceManager.GetString("ColorScaleBlueWhiteRed", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorScaleEmeraldAzureBlue() As String
		Get
			Return ResourceManager.GetString("ColorScaleEmeraldAzureBlue", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorScaleGreenWhiteRed() As String
		Get
			Return ResourceManager.GetString("ColorScaleGreenWhiteRed", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorScaleGreenYellowRed() As String
		Get
			Return ResourceManager.GetString("ColorScaleGreenYellowRed", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorScalePurpleWhiteAzure() As String
		Get
			Return ResourceManager.GetString("ColorScalePurpleWhiteAzure", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorScaleWhiteAzure() As String
		Get
			Return ResourceManager.GetString("ColorScaleWhiteAzure", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorScaleWhiteGreen() As String
		Get
			Return ResourceManager.GetString("ColorScaleWhiteGreen", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorScaleWhiteRed() As String
		Get
			Return ResourceManager.GetString("ColorScaleWhiteRed", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorScaleYellowGreen() As String
		Get
			Return ResourceManager.GetString("ColorScaleYellowGreen", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorScaleYellowOrangeCoral() As String
		Get
			Return ResourceManager.GetString("ColorScaleYellowOrangeCoral", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorTabCustom() As String
		Get
			Return ResourceManager.GetString("ColorTabCustom", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorTabSystem() As String
		Get
			Return ResourceManager.GetString("ColorTabSystem", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorTabWeb() As String
		Get
			Return ResourceManager.GetString("ColorTabWeb", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ColorTabWebSafeColors() As String
		Get
			Return ResourceManager.GetString("ColorTabWebSafeColors", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ContainerAccessibleEditName() As String
		Get
			Return ResourceManager.GetString("ContainerAccessibleEditName", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataBarBlue() As String
		Get
			Return ResourceManager.GetString("DataBarBlue", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataBarBlueGradient() As String
		Get
			Return ResourceManager.GetString("DataBarBlueGradient", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataBarCoral() As String
		Get
			Return ResourceManager.GetString("DataBarCoral", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataBarCoralGradient() As String
		Get
			Return ResourceManager.GetString("DataBarCoralGradient", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataBarGreen() As String
		Get
			Return ResourceManager.GetString("DataBarGreen", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataBarGreenGradient() As String
		Get
			Return ResourceManager.GetString("DataBarGreenGradient", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataBarLightBlue() As String
		Get
			Return ResourceManager.GetString("DataBarLightBlue", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataBarLightBlueGradient() As String
		Get
			Return ResourceManager.GetString("DataBarLightBlueGradient", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataBarMint() As String
		Get
			Return ResourceManager.GetString("DataBarMint", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataBarMintGradient() As String
		Get
			Return ResourceManager.GetString("DataBarMintGradient", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataBarOrange() As String
		Get
			Return ResourceManager.GetString("DataBarOrange", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataBarOrangeGradient() As String
		Get
			Return ResourceManager.GetString("DataBarOrangeGradient", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataBarRaspberry() As String
		Get
			Return ResourceManager.GetString("DataBarRaspberry", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataBarRaspberryGradient() As String
		Get
			Return ResourceManager.GetString("DataBarRaspberryGradient", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataBarViolet() As String
		Get
			Return ResourceManager.GetString("DataBarViolet", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataBarVioletGradient() As String
		Get
			Return ResourceManager.GetString("DataBarVioletGradient", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataBarYellow() As String
		Get
			Return ResourceManager.GetString("DataBarYellow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataBarYellowGradient() As String
		Get
			Return ResourceManager.GetString("DataBarYellowGradient", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataEmpty() As String
		Get
			Return ResourceManager.GetString("DataEmpty", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataUpdateTriggerChanged() As String
		Get
			Return ResourceManager.GetString("DataUpdateTriggerChanged", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataUpdateTriggerDecreased() As String
		Get
			Return ResourceManager.GetString("DataUpdateTriggerDecreased", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DataUpdateTriggerIncreased() As String
		Get
			Return ResourceManager.GetString("DataUpdateTriggerIncreased", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DateEditClear() As String
		Get
			Return ResourceManager.GetString("DateEditClear", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DateEditToday() As String
		Get
			Return ResourceManager.GetString("DateEditToday", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Days() As String
		Get
			Return ResourceManager.GetString("Days", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DefaultBooleanDefault() As String
		Get
			Return ResourceManager.GetString("DefaultBooleanDefault", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DefaultBooleanFalse() As String
		Get
			Return ResourceManager.GetString("DefaultBooleanFalse", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DefaultBooleanTrue() As String
		Get
			Return ResourceManager.GetString("DefaultBooleanTrue", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DXCollectionEditorAddItemButtonText() As String
		Get
			Return ResourceManager.GetString("DXCollectionEditorAddItemButtonText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DXCollectionEditorCancelButtonText() As String
		Get
			Return ResourceManager.GetString("DXCollectionEditorCancelButtonText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DXCollectionEditorItemPropertiesGroupCaption() As String
		Get
			Return ResourceManager.GetString("DXCollectionEditorItemPropertiesGroupCaption", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DXCollectionEditorItemsListGroupCaptionStringFormat() As String
		Get
			Return ResourceManager.GetString("DXCollectionEditorItemsListGroupCaptionStringFormat", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DXCollectionEditorOKButtonText() As String
		Get
			Return ResourceManager.GetString("DXCollectionEditorOKButtonText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DXCollectionEditorPreviewGroupCaption() As String
		Get
			Return ResourceManager.GetString("DXCollectionEditorPreviewGroupCaption", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DXCollectionEditorRemoveItemButtonText() As String
		Get
			Return ResourceManager.GetString("DXCollectionEditorRemoveItemButtonText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property DXCollectionEditorSomeItemsTypeAddItemButtonStringFormat() As String
		Get
			Return ResourceManager.GetString("DXCollectionEditorSomeItemsTypeAddItemButtonStringFormat", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property EditFormattingRule() As String
		Get
			Return ResourceManager.GetString("EditFormattingRule", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FieldListName() As String
		Get
			Return ResourceManager.GetString("FieldListName", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterAdvancedDateTimeOperatorMenuCaption() As String
		Get
			Return ResourceManager.GetString("FilterAdvancedDateTimeOperatorMenuCaption", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterAggregateAvg() As String
		Get
			Return ResourceManager.GetString("FilterAggregateAvg", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterAggregateCount() As String
		Get
			Return ResourceManager.GetString("FilterAggregateCount", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterAggregateExists() As String
		Get
			Return ResourceManager.GetString("FilterAggregateExists", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterAggregateMax() As String
		Get
			Return ResourceManager.GetString("FilterAggregateMax", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterAggregateMin() As String
		Get
			Return ResourceManager.GetString("FilterAggregateMin", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterAggregateSum() As String
		Get
			Return ResourceManager.GetString("FilterAggregateSum", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseAnyOf() As String
		Get
			Return ResourceManager.GetString("FilterClauseAnyOf", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseBeginsWith() As String
		Get
			Return ResourceManager.GetString("FilterClauseBeginsWith", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseBetween() As String
		Get
			Return ResourceManager.GetString("FilterClauseBetween", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseBetweenAnd() As String
		Get
			Return ResourceManager.GetString("FilterClauseBetweenAnd", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseContains() As String
		Get
			Return ResourceManager.GetString("FilterClauseContains", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseDoesNotContain() As String
		Get
			Return ResourceManager.GetString("FilterClauseDoesNotContain", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseDoesNotEqual() As String
		Get
			Return ResourceManager.GetString("FilterClauseDoesNotEqual", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseEndsWith() As String
		Get
			Return ResourceManager.GetString("FilterClauseEndsWith", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseEquals() As String
		Get
			Return ResourceManager.GetString("FilterClauseEquals", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseGreater() As String
		Get
			Return ResourceManager.GetString("FilterClauseGreater", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseGreaterOrEqual() As String
		Get
			Return ResourceManager.GetString("FilterClauseGreaterOrEqual", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseIsNotNull() As String
		Get
			Return ResourceManager.GetString("FilterClauseIsNotNull", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseIsNotNullOrEmpty() As String
		Get
			Return ResourceManager.GetString("FilterClauseIsNotNullOrEmpty", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseIsNull() As String
		Get
			Return ResourceManager.GetString("FilterClauseIsNull", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseIsNullOrEmpty() As String
		Get
			Return ResourceManager.GetString("FilterClauseIsNullOrEmpty", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseLess() As String
		Get
			Return ResourceManager.GetString("FilterClauseLess", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseLessOrEqual() As String
		Get
			Return ResourceManager.GetString("FilterClauseLessOrEqual", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseLike() As String
		Get
			Return ResourceManager.GetString("FilterClauseLike", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseNoneOf() As String
		Get
			Return ResourceManager.GetString("FilterClauseNoneOf", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseNotBetween() As String
		Get
			Return ResourceManager.GetString("FilterClauseNotBetween", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterClauseNotLike() As String
		Get
			Return ResourceManager.GetString("FilterClauseNotLike", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaInvalidExpression() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaInvalidExpression", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaInvalidExpressionEx() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaInvalidExpressionEx", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringBetween() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringBetween", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringBinaryOperatorBitwiseAnd() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringBinaryOperatorBitwiseAnd", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringBinaryOperatorBitwiseOr() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringBinaryOperatorBitwiseOr", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringBinaryOperatorBitwiseXor() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringBinaryOperatorBitwiseXor", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringBinaryOperatorDivide() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringBinaryOperatorDivide", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringBinaryOperatorEqual() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringBinaryOperatorEqual", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringBinaryOperatorGreater() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringBinaryOperatorGreater", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringBinaryOperatorGreaterOrEqual() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringBinaryOperatorGreaterOrEqual", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringBinaryOperatorLess() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringBinaryOperatorLess", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringBinaryOperatorLessOrEqual() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringBinaryOperatorLessOrEqual", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringBinaryOperatorLike() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringBinaryOperatorLike", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringBinaryOperatorMinus() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringBinaryOperatorMinus", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringBinaryOperatorModulo() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringBinaryOperatorModulo", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringBinaryOperatorMultiply() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringBinaryOperatorMultiply", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringBinaryOperatorNotEqual() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringBinaryOperatorNotEqual", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringBinaryOperatorPlus() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringBinaryOperatorPlus", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionAbs() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionAbs", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionAcos() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionAcos", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionAddDays() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionAddDays", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionAddHours() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionAddHours", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionAddMilliSeconds() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionAddMilliSeconds", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionAddMinutes() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionAddMinutes", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionAddMonths() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionAddMonths", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionAddSeconds() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionAddSeconds", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionAddTicks() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionAddTicks", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionAddTimeSpan() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionAddTimeSpan", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionAddYears() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionAddYears", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionAscii() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionAscii", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionAsin() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionAsin", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionAtn() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionAtn", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionAtn2() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionAtn2", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionBigMul() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionBigMul", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionCeiling() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionCeiling", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionChar() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionChar", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionCharIndex() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionCharIndex", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionConcat() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionConcat", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionContains() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionContains", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionCos() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionCos", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionCosh() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionCosh", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionCustom() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionCustom", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionCustomNonDeterministic() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionCustomNonDeterministic", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionDateDiffDay() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionDateDiffDay", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionDateDiffHour() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionDateDiffHour", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionDateDiffMilliSecond() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionDateDiffMilliSecond", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionDateDiffMinute() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionDateDiffMinute", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionDateDiffMonth() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionDateDiffMonth", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionDateDiffSecond() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionDateDiffSecond", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionDateDiffTick() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionDateDiffTick", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionDateDiffYear() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionDateDiffYear", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionEndsWith() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionEndsWith", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionExp() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionExp", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionFloor() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionFloor", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionGetDate() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionGetDate", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionGetDay() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionGetDay", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionGetDayOfWeek() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionGetDayOfWeek", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionGetDayOfYear() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionGetDayOfYear", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionGetHour() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionGetHour", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionGetMilliSecond() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionGetMilliSecond", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionGetMinute() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionGetMinute", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionGetMonth() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionGetMonth", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionGetSecond() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionGetSecond", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionGetTimeOfDay() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionGetTimeOfDay", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionGetYear() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionGetYear", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIif() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIif", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionInsert() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionInsert", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsApril() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsApril", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsAugust() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsAugust", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsDecember() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsDecember", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsFebruary() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsFebruary", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsJanuary() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsJanuary", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsJuly() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsJuly", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsJune() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsJune", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsLastMonth() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsLastMonth", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsLastYear() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsLastYear", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsMarch() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsMarch", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsMay() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsMay", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsNextMonth() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsNextMonth", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsNextYear() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsNextYear", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsNovember() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsNovember", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsNull() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsNull", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsNullOrEmpty() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsNullOrEmpty", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsOctober() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsOctober", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsOutlookIntervalBeyondThisYear() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsOutlookIntervalBeyondThisYear", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsOutlookIntervalEarlierThisMonth() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsOutlookIntervalEarlierThisMonth", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsOutlookIntervalEarlierThisWeek() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsOutlookIntervalEarlierThisWeek", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsOutlookIntervalEarlierThisYear() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsOutlookIntervalEarlierThisYear", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsOutlookIntervalLastWeek() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsOutlookIntervalLastWeek", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsOutlookIntervalLaterThisMonth() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsOutlookIntervalLaterThisMonth", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsOutlookIntervalLaterThisWeek() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsOutlookIntervalLaterThisWeek", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsOutlookIntervalLaterThisYear() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsOutlookIntervalLaterThisYear", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsOutlookIntervalNextWeek() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsOutlookIntervalNextWeek", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsOutlookIntervalPriorThisYear() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsOutlookIntervalPriorThisYear", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsOutlookIntervalToday() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsOutlookIntervalToday", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsOutlookIntervalTomorrow() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsOutlookIntervalTomorrow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsOutlookIntervalYesterday() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsOutlookIntervalYesterday", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsSameDay() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsSameDay", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsSeptember() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsSeptember", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsThisMonth() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsThisMonth", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsThisWeek() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsThisWeek", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsThisYear() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsThisYear", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionIsYearToDate() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionIsYearToDate", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLen() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLen", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLocalDateTimeDayAfterTomorrow() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLocalDateTimeDayAfterTomorrow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLocalDateTimeLastMonth() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLocalDateTimeLastMonth", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLocalDateTimeLastWeek() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLocalDateTimeLastWeek", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLocalDateTimeLastYear() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLocalDateTimeLastYear", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLocalDateTimeNextMonth() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLocalDateTimeNextMonth", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLocalDateTimeNextWeek() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLocalDateTimeNextWeek", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLocalDateTimeNextYear() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLocalDateTimeNextYear", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLocalDateTimeNow() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLocalDateTimeNow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLocalDateTimeThisMonth() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLocalDateTimeThisMonth", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLocalDateTimeThisWeek() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLocalDateTimeThisWeek", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLocalDateTimeThisYear() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLocalDateTimeThisYear", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLocalDateTimeToday() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLocalDateTimeToday", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLocalDateTimeTomorrow() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLocalDateTimeTomorrow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLocalDateTimeTwoMonthsAway() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLocalDateTimeTwoMonthsAway", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLocalDateTimeTwoWeeksAway() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLocalDateTimeTwoWeeksAway", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLocalDateTimeTwoYearsAway() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLocalDateTimeTwoYearsAway", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLocalDateTimeYearBeforeToday() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLocalDateTimeYearBeforeToday", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLocalDateTimeYesterday() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLocalDateTimeYesterday", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLog() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLog", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLog10() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLog10", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionLower() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionLower", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionMax() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionMax", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionMin() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionMin", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionNone() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionNone", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionNow() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionNow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionPadLeft() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionPadLeft", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionPadRight() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionPadRight", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionPower() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionPower", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionRemove() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionRemove", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionReplace() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionReplace", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionReverse() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionReverse", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionRnd() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionRnd", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionRound() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionRound", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionSign() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionSign", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionSin() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionSin", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionSinh() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionSinh", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionSqr() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionSqr", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionStartsWith() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionStartsWith", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionSubstring() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionSubstring", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionTan() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionTan", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionTanh() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionTanh", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionToday() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionToday", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionToDecimal() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionToDecimal", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionToDouble() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionToDouble", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionToFloat() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionToFloat", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionToInt() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionToInt", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionToLong() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionToLong", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionToStr() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionToStr", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionTrim() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionTrim", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionUpper() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionUpper", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringFunctionUtcNow() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringFunctionUtcNow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringGroupOperatorAnd() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringGroupOperatorAnd", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringGroupOperatorOr() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringGroupOperatorOr", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringIn() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringIn", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringIsNotNull() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringIsNotNull", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringNotLike() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringNotLike", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringUnaryOperatorBitwiseNot() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringUnaryOperatorBitwiseNot", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringUnaryOperatorIsNull() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringUnaryOperatorIsNull", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringUnaryOperatorMinus() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringUnaryOperatorMinus", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringUnaryOperatorNot() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringUnaryOperatorNot", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCriteriaToStringUnaryOperatorPlus() As String
		Get
			Return ResourceManager.GetString("FilterCriteriaToStringUnaryOperatorPlus", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterCustomFunctionsMenuCaption() As String
		Get
			Return ResourceManager.GetString("FilterCustomFunctionsMenuCaption", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterDateTextAlt() As String
		Get
			Return ResourceManager.GetString("FilterDateTextAlt", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterDateTimeConstantMenuCaption() As String
		Get
			Return ResourceManager.GetString("FilterDateTimeConstantMenuCaption", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterDateTimeOperatorMenuCaption() As String
		Get
			Return ResourceManager.GetString("FilterDateTimeOperatorMenuCaption", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterEditorTabText() As String
		Get
			Return ResourceManager.GetString("FilterEditorTabText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterEditorTabVisual() As String
		Get
			Return ResourceManager.GetString("FilterEditorTabVisual", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterEmptyEnter() As String
		Get
			Return ResourceManager.GetString("FilterEmptyEnter", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterEmptyField() As String
		Get
			Return ResourceManager.GetString("FilterEmptyField", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterEmptyParameter() As String
		Get
			Return ResourceManager.GetString("FilterEmptyParameter", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterEmptyValue() As String
		Get
			Return ResourceManager.GetString("FilterEmptyValue", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterExpressionEmptyText() As String
		Get
			Return ResourceManager.GetString("FilterExpressionEmptyText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterFunctionsMenuCaption() As String
		Get
			Return ResourceManager.GetString("FilterFunctionsMenuCaption", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterGroupAnd() As String
		Get
			Return ResourceManager.GetString("FilterGroupAnd", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterGroupNotAnd() As String
		Get
			Return ResourceManager.GetString("FilterGroupNotAnd", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterGroupNotOr() As String
		Get
			Return ResourceManager.GetString("FilterGroupNotOr", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterGroupOr() As String
		Get
			Return ResourceManager.GetString("FilterGroupOr", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterMenuAddNewParameter() As String
		Get
			Return ResourceManager.GetString("FilterMenuAddNewParameter", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterMenuClearAll() As String
		Get
			Return ResourceManager.GetString("FilterMenuClearAll", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterMenuConditionAdd() As String
		Get
			Return ResourceManager.GetString("FilterMenuConditionAdd", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterMenuExpressionAdd() As String
		Get
			Return ResourceManager.GetString("FilterMenuExpressionAdd", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterMenuGroupAdd() As String
		Get
			Return ResourceManager.GetString("FilterMenuGroupAdd", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterMenuRowRemove() As String
		Get
			Return ResourceManager.GetString("FilterMenuRowRemove", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterNewEmptyEnter() As String
		Get
			Return ResourceManager.GetString("FilterNewEmptyEnter", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterNewEmptyParameter() As String
		Get
			Return ResourceManager.GetString("FilterNewEmptyParameter", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterOutlookDateText() As String
		Get
			Return ResourceManager.GetString("FilterOutlookDateText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterPopupToolbarIncrementalSearch() As String
		Get
			Return ResourceManager.GetString("FilterPopupToolbarIncrementalSearch", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterPopupToolbarInvertFilter() As String
		Get
			Return ResourceManager.GetString("FilterPopupToolbarInvertFilter", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterPopupToolbarMultiSelection() As String
		Get
			Return ResourceManager.GetString("FilterPopupToolbarMultiSelection", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterPopupToolbarRadioMode() As String
		Get
			Return ResourceManager.GetString("FilterPopupToolbarRadioMode", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterPopupToolbarShowNewValues() As String
		Get
			Return ResourceManager.GetString("FilterPopupToolbarShowNewValues", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterPopupToolbarShowOnlyAvailableItems() As String
		Get
			Return ResourceManager.GetString("FilterPopupToolbarShowOnlyAvailableItems", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterShowAll() As String
		Get
			Return ResourceManager.GetString("FilterShowAll", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterToolTipElementAdd() As String
		Get
			Return ResourceManager.GetString("FilterToolTipElementAdd", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterToolTipKeysAdd() As String
		Get
			Return ResourceManager.GetString("FilterToolTipKeysAdd", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterToolTipKeysRemove() As String
		Get
			Return ResourceManager.GetString("FilterToolTipKeysRemove", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterToolTipNodeAction() As String
		Get
			Return ResourceManager.GetString("FilterToolTipNodeAction", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterToolTipNodeAdd() As String
		Get
			Return ResourceManager.GetString("FilterToolTipNodeAdd", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterToolTipNodeRemove() As String
		Get
			Return ResourceManager.GetString("FilterToolTipNodeRemove", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FilterToolTipValueType() As String
		Get
			Return ResourceManager.GetString("FilterToolTipValueType", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatPredefinedAppearanceBoldText() As String
		Get
			Return ResourceManager.GetString("FormatPredefinedAppearanceBoldText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatPredefinedAppearanceGreenBoldText() As String
		Get
			Return ResourceManager.GetString("FormatPredefinedAppearanceGreenBoldText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatPredefinedAppearanceGreenFill() As String
		Get
			Return ResourceManager.GetString("FormatPredefinedAppearanceGreenFill", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatPredefinedAppearanceGreenFillGreenText() As String
		Get
			Return ResourceManager.GetString("FormatPredefinedAppearanceGreenFillGreenText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatPredefinedAppearanceGreenText() As String
		Get
			Return ResourceManager.GetString("FormatPredefinedAppearanceGreenText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatPredefinedAppearanceItalicText() As String
		Get
			Return ResourceManager.GetString("FormatPredefinedAppearanceItalicText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatPredefinedAppearanceRedBoldText() As String
		Get
			Return ResourceManager.GetString("FormatPredefinedAppearanceRedBoldText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatPredefinedAppearanceRedFill() As String
		Get
			Return ResourceManager.GetString("FormatPredefinedAppearanceRedFill", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatPredefinedAppearanceRedFillRedText() As String
		Get
			Return ResourceManager.GetString("FormatPredefinedAppearanceRedFillRedText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatPredefinedAppearanceRedText() As String
		Get
			Return ResourceManager.GetString("FormatPredefinedAppearanceRedText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatPredefinedAppearanceStrikeoutText() As String
		Get
			Return ResourceManager.GetString("FormatPredefinedAppearanceStrikeoutText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatPredefinedAppearanceYellowFillYellowText() As String
		Get
			Return ResourceManager.GetString("FormatPredefinedAppearanceYellowFillYellowText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleAboveAverageText() As String
		Get
			Return ResourceManager.GetString("FormatRuleAboveAverageText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleApplyFormatProperty() As String
		Get
			Return ResourceManager.GetString("FormatRuleApplyFormatProperty", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleApplyFormatPropertyRecord() As String
		Get
			Return ResourceManager.GetString("FormatRuleApplyFormatPropertyRecord", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleBelowAverageText() As String
		Get
			Return ResourceManager.GetString("FormatRuleBelowAverageText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleBetweenText() As String
		Get
			Return ResourceManager.GetString("FormatRuleBetweenText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleBottomText() As String
		Get
			Return ResourceManager.GetString("FormatRuleBottomText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleCustomConditionText() As String
		Get
			Return ResourceManager.GetString("FormatRuleCustomConditionText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleDataUpdateText() As String
		Get
			Return ResourceManager.GetString("FormatRuleDataUpdateText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleDateOccurring() As String
		Get
			Return ResourceManager.GetString("FormatRuleDateOccurring", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleDuplicateText() As String
		Get
			Return ResourceManager.GetString("FormatRuleDuplicateText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleEqualToText() As String
		Get
			Return ResourceManager.GetString("FormatRuleEqualToText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleExpressionEmptyEnter() As String
		Get
			Return ResourceManager.GetString("FormatRuleExpressionEmptyEnter", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleForThisColumnWith() As String
		Get
			Return ResourceManager.GetString("FormatRuleForThisColumnWith", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleForThisRowWith() As String
		Get
			Return ResourceManager.GetString("FormatRuleForThisRowWith", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleGreaterThanText() As String
		Get
			Return ResourceManager.GetString("FormatRuleGreaterThanText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleLessThanText() As String
		Get
			Return ResourceManager.GetString("FormatRuleLessThanText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemAboveAverage() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemAboveAverage", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemBelowAverage() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemBelowAverage", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemBetween() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemBetween", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemBottom10Items() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemBottom10Items", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemBottom10Percent() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemBottom10Percent", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemClearAllRules() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemClearAllRules", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemClearColumnRules() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemClearColumnRules", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemClearRules() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemClearRules", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemColorScaleDescription() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemColorScaleDescription", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemColorScales() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemColorScales", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemCustomCondition() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemCustomCondition", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemDataBarDescription() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemDataBarDescription", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemDataBars() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemDataBars", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemDataUpdateRules() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemDataUpdateRules", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemDateOccurring() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemDateOccurring", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemDuplicate() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemDuplicate", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemEqualTo() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemEqualTo", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemGradientFill() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemGradientFill", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemGreaterThan() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemGreaterThan", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemHighlightCellRules() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemHighlightCellRules", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemIconSetDescription() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemIconSetDescription", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemIconSets() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemIconSets", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemLessThan() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemLessThan", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemManageRules() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemManageRules", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemSolidFill() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemSolidFill", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemTextThatContains() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemTextThatContains", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemTop10Items() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemTop10Items", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemTop10Percent() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemTop10Percent", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemTopBottomRules() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemTopBottomRules", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemUnique() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemUnique", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleMenuItemUniqueDuplicateRules() As String
		Get
			Return ResourceManager.GetString("FormatRuleMenuItemUniqueDuplicateRules", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleNoCellIcon() As String
		Get
			Return ResourceManager.GetString("FormatRuleNoCellIcon", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleTextThatContainsText() As String
		Get
			Return ResourceManager.GetString("FormatRuleTextThatContainsText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleTopText() As String
		Get
			Return ResourceManager.GetString("FormatRuleTopText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleUniqueText() As String
		Get
			Return ResourceManager.GetString("FormatRuleUniqueText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property FormatRuleWith() As String
		Get
			Return ResourceManager.GetString("FormatRuleWith", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Hours() As String
		Get
			Return ResourceManager.GetString("Hours", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetCategoryDirectional() As String
		Get
			Return ResourceManager.GetString("IconSetCategoryDirectional", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetCategoryIndicators() As String
		Get
			Return ResourceManager.GetString("IconSetCategoryIndicators", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetCategoryPositiveNegative() As String
		Get
			Return ResourceManager.GetString("IconSetCategoryPositiveNegative", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetCategoryRatings() As String
		Get
			Return ResourceManager.GetString("IconSetCategoryRatings", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetCategoryShapes() As String
		Get
			Return ResourceManager.GetString("IconSetCategoryShapes", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetCategorySymbols() As String
		Get
			Return ResourceManager.GetString("IconSetCategorySymbols", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitleArrows3Colored() As String
		Get
			Return ResourceManager.GetString("IconSetTitleArrows3Colored", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitleArrows3Gray() As String
		Get
			Return ResourceManager.GetString("IconSetTitleArrows3Gray", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitleArrows4Colored() As String
		Get
			Return ResourceManager.GetString("IconSetTitleArrows4Colored", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitleArrows4Gray() As String
		Get
			Return ResourceManager.GetString("IconSetTitleArrows4Gray", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitleArrows5Colored() As String
		Get
			Return ResourceManager.GetString("IconSetTitleArrows5Colored", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitleArrows5Gray() As String
		Get
			Return ResourceManager.GetString("IconSetTitleArrows5Gray", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitleBoxes5() As String
		Get
			Return ResourceManager.GetString("IconSetTitleBoxes5", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitleFlags3() As String
		Get
			Return ResourceManager.GetString("IconSetTitleFlags3", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitlePositiveNegativeArrows() As String
		Get
			Return ResourceManager.GetString("IconSetTitlePositiveNegativeArrows", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitlePositiveNegativeArrowsGray() As String
		Get
			Return ResourceManager.GetString("IconSetTitlePositiveNegativeArrowsGray", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitlePositiveNegativeTriangles() As String
		Get
			Return ResourceManager.GetString("IconSetTitlePositiveNegativeTriangles", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitleQuarters5() As String
		Get
			Return ResourceManager.GetString("IconSetTitleQuarters5", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitleRatings4() As String
		Get
			Return ResourceManager.GetString("IconSetTitleRatings4", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitleRatings5() As String
		Get
			Return ResourceManager.GetString("IconSetTitleRatings5", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitleRedToBlack() As String
		Get
			Return ResourceManager.GetString("IconSetTitleRedToBlack", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitleSigns3() As String
		Get
			Return ResourceManager.GetString("IconSetTitleSigns3", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitleStars3() As String
		Get
			Return ResourceManager.GetString("IconSetTitleStars3", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitleSymbols3Circled() As String
		Get
			Return ResourceManager.GetString("IconSetTitleSymbols3Circled", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitleSymbols3Uncircled() As String
		Get
			Return ResourceManager.GetString("IconSetTitleSymbols3Uncircled", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitleTrafficLights3Rimmed() As String
		Get
			Return ResourceManager.GetString("IconSetTitleTrafficLights3Rimmed", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitleTrafficLights3Unrimmed() As String
		Get
			Return ResourceManager.GetString("IconSetTitleTrafficLights3Unrimmed", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitleTrafficLights4() As String
		Get
			Return ResourceManager.GetString("IconSetTitleTrafficLights4", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IconSetTitleTriangles3() As String
		Get
			Return ResourceManager.GetString("IconSetTitleTriangles3", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ImageEditorDialogCaption() As String
		Get
			Return ResourceManager.GetString("ImageEditorDialogCaption", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ImagePopupEmpty() As String
		Get
			Return ResourceManager.GetString("ImagePopupEmpty", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ImagePopupPicture() As String
		Get
			Return ResourceManager.GetString("ImagePopupPicture", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property IncorrectNumberCopies() As String
		Get
			Return ResourceManager.GetString("IncorrectNumberCopies", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property InvalidValueText() As String
		Get
			Return ResourceManager.GetString("InvalidValueText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property LookUpColumnDefaultName() As String
		Get
			Return ResourceManager.GetString("LookUpColumnDefaultName", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property LookUpEditValueIsNull() As String
		Get
			Return ResourceManager.GetString("LookUpEditValueIsNull", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property LookUpInvalidEditValueType() As String
		Get
			Return ResourceManager.GetString("LookUpInvalidEditValueType", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleAboveAverage() As String
		Get
			Return ResourceManager.GetString("ManageRuleAboveAverage", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleAllColumns() As String
		Get
			Return ResourceManager.GetString("ManageRuleAllColumns", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleAverageAbove() As String
		Get
			Return ResourceManager.GetString("ManageRuleAverageAbove", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleAverageBelow() As String
		Get
			Return ResourceManager.GetString("ManageRuleAverageBelow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleAverageEqualOrAbove() As String
		Get
			Return ResourceManager.GetString("ManageRuleAverageEqualOrAbove", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleAverageEqualOrBelow() As String
		Get
			Return ResourceManager.GetString("ManageRuleAverageEqualOrBelow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleAverageFormatValuesThatAre() As String
		Get
			Return ResourceManager.GetString("ManageRuleAverageFormatValuesThatAre", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleAverageTheAverageForTheSelectedRange() As String
		Get
			Return ResourceManager.GetString("ManageRuleAverageTheAverageForTheSelectedRange", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleAverageTheAverageForTheSelectedRangeRow() As String
		Get
			Return ResourceManager.GetString("ManageRuleAverageTheAverageForTheSelectedRangeRow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleBelowAverage() As String
		Get
			Return ResourceManager.GetString("ManageRuleBelowAverage", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleCaption() As String
		Get
			Return ResourceManager.GetString("ManageRuleCaption", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleCellValueBetween() As String
		Get
			Return ResourceManager.GetString("ManageRuleCellValueBetween", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleCellValueEqualTo() As String
		Get
			Return ResourceManager.GetString("ManageRuleCellValueEqualTo", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleCellValueGreaterThan() As String
		Get
			Return ResourceManager.GetString("ManageRuleCellValueGreaterThan", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleCellValueGreaterThanOrEqualTo() As String
		Get
			Return ResourceManager.GetString("ManageRuleCellValueGreaterThanOrEqualTo", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleCellValueLessThan() As String
		Get
			Return ResourceManager.GetString("ManageRuleCellValueLessThan", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleCellValueLessThanOrEqualTo() As String
		Get
			Return ResourceManager.GetString("ManageRuleCellValueLessThanOrEqualTo", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleCellValueNotBetween() As String
		Get
			Return ResourceManager.GetString("ManageRuleCellValueNotBetween", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleCellValueNotEqualTo() As String
		Get
			Return ResourceManager.GetString("ManageRuleCellValueNotEqualTo", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleColorScale() As String
		Get
			Return ResourceManager.GetString("ManageRuleColorScale", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleColorScale2() As String
		Get
			Return ResourceManager.GetString("ManageRuleColorScale2", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleColorScale3() As String
		Get
			Return ResourceManager.GetString("ManageRuleColorScale3", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleColorScaleMidpoint() As String
		Get
			Return ResourceManager.GetString("ManageRuleColorScaleMidpoint", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleCommonAutomatic() As String
		Get
			Return ResourceManager.GetString("ManageRuleCommonAutomatic", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleCommonColor() As String
		Get
			Return ResourceManager.GetString("ManageRuleCommonColor", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleCommonMaximum() As String
		Get
			Return ResourceManager.GetString("ManageRuleCommonMaximum", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleCommonMinimum() As String
		Get
			Return ResourceManager.GetString("ManageRuleCommonMinimum", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleCommonNumber() As String
		Get
			Return ResourceManager.GetString("ManageRuleCommonNumber", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleCommonPercent() As String
		Get
			Return ResourceManager.GetString("ManageRuleCommonPercent", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleCommonPreview() As String
		Get
			Return ResourceManager.GetString("ManageRuleCommonPreview", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleCommonType() As String
		Get
			Return ResourceManager.GetString("ManageRuleCommonType", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleCommonValue() As String
		Get
			Return ResourceManager.GetString("ManageRuleCommonValue", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleComplexRuleBaseFormatStyle() As String
		Get
			Return ResourceManager.GetString("ManageRuleComplexRuleBaseFormatStyle", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDataBar() As String
		Get
			Return ResourceManager.GetString("ManageRuleDataBar", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDataBarAxisColor() As String
		Get
			Return ResourceManager.GetString("ManageRuleDataBarAxisColor", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDataBarBarAppearance() As String
		Get
			Return ResourceManager.GetString("ManageRuleDataBarBarAppearance", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDataBarBarDirection() As String
		Get
			Return ResourceManager.GetString("ManageRuleDataBarBarDirection", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDataBarBorder() As String
		Get
			Return ResourceManager.GetString("ManageRuleDataBarBorder", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDataBarContext() As String
		Get
			Return ResourceManager.GetString("ManageRuleDataBarContext", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDataBarDrawAxis() As String
		Get
			Return ResourceManager.GetString("ManageRuleDataBarDrawAxis", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDataBarFill() As String
		Get
			Return ResourceManager.GetString("ManageRuleDataBarFill", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDataBarGradientFill() As String
		Get
			Return ResourceManager.GetString("ManageRuleDataBarGradientFill", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDataBarLTR() As String
		Get
			Return ResourceManager.GetString("ManageRuleDataBarLTR", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDataBarNoBorder() As String
		Get
			Return ResourceManager.GetString("ManageRuleDataBarNoBorder", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDataBarRTL() As String
		Get
			Return ResourceManager.GetString("ManageRuleDataBarRTL", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDataBarSolidBorder() As String
		Get
			Return ResourceManager.GetString("ManageRuleDataBarSolidBorder", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDataBarSolidFill() As String
		Get
			Return ResourceManager.GetString("ManageRuleDataBarSolidFill", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDataBarUseNegativeBar() As String
		Get
			Return ResourceManager.GetString("ManageRuleDataBarUseNegativeBar", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDataUpdate() As String
		Get
			Return ResourceManager.GetString("ManageRuleDataUpdate", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringBeyond() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringBeyond", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringBeyondThisYear() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringBeyondThisYear", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringEarlier() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringEarlier", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringEarlierThisMonth() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringEarlierThisMonth", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringEarlierThisWeek() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringEarlierThisWeek", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringEarlierThisYear() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringEarlierThisYear", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringLastWeek() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringLastWeek", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringLaterThisMonth() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringLaterThisMonth", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringLaterThisWeek() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringLaterThisWeek", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringLaterThisYear() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringLaterThisYear", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringMonthAfter1() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringMonthAfter1", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringMonthAfter2() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringMonthAfter2", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringMonthAgo1() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringMonthAgo1", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringMonthAgo2() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringMonthAgo2", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringMonthAgo3() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringMonthAgo3", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringMonthAgo4() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringMonthAgo4", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringMonthAgo5() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringMonthAgo5", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringMonthAgo6() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringMonthAgo6", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringNextWeek() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringNextWeek", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringPriorThisYear() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringPriorThisYear", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringThisMonth() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringThisMonth", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringThisWeek() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringThisWeek", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringToday() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringToday", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringTomorrow() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringTomorrow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDatesOccurringYesterday() As String
		Get
			Return ResourceManager.GetString("ManageRuleDatesOccurringYesterday", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDeleteRule() As String
		Get
			Return ResourceManager.GetString("ManageRuleDeleteRule", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleDown() As String
		Get
			Return ResourceManager.GetString("ManageRuleDown", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleEditRule() As String
		Get
			Return ResourceManager.GetString("ManageRuleEditRule", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleEqualOrAboveAverage() As String
		Get
			Return ResourceManager.GetString("ManageRuleEqualOrAboveAverage", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleEqualOrBelowAverage() As String
		Get
			Return ResourceManager.GetString("ManageRuleEqualOrBelowAverage", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleFormatCellsBackgroundColor() As String
		Get
			Return ResourceManager.GetString("ManageRuleFormatCellsBackgroundColor", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleFormatCellsBold() As String
		Get
			Return ResourceManager.GetString("ManageRuleFormatCellsBold", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleFormatCellsCaption() As String
		Get
			Return ResourceManager.GetString("ManageRuleFormatCellsCaption", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleFormatCellsClear() As String
		Get
			Return ResourceManager.GetString("ManageRuleFormatCellsClear", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleFormatCellsEffects() As String
		Get
			Return ResourceManager.GetString("ManageRuleFormatCellsEffects", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleFormatCellsFill() As String
		Get
			Return ResourceManager.GetString("ManageRuleFormatCellsFill", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleFormatCellsFont() As String
		Get
			Return ResourceManager.GetString("ManageRuleFormatCellsFont", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleFormatCellsFontColor() As String
		Get
			Return ResourceManager.GetString("ManageRuleFormatCellsFontColor", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleFormatCellsFontSizeDelta() As String
		Get
			Return ResourceManager.GetString("ManageRuleFormatCellsFontSizeDelta", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleFormatCellsFontStyle() As String
		Get
			Return ResourceManager.GetString("ManageRuleFormatCellsFontStyle", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleFormatCellsItalic() As String
		Get
			Return ResourceManager.GetString("ManageRuleFormatCellsItalic", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleFormatCellsNone() As String
		Get
			Return ResourceManager.GetString("ManageRuleFormatCellsNone", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleFormatCellsPredefinedAppearance() As String
		Get
			Return ResourceManager.GetString("ManageRuleFormatCellsPredefinedAppearance", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleFormatCellsRegular() As String
		Get
			Return ResourceManager.GetString("ManageRuleFormatCellsRegular", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleFormatCellsStrikethrough() As String
		Get
			Return ResourceManager.GetString("ManageRuleFormatCellsStrikethrough", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleFormatCellsUnderline() As String
		Get
			Return ResourceManager.GetString("ManageRuleFormatCellsUnderline", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleFormula() As String
		Get
			Return ResourceManager.GetString("ManageRuleFormula", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleFormulaFormatValuesWhereThisFormulaIsTrue() As String
		Get
			Return ResourceManager.GetString("ManageRuleFormulaFormatValuesWhereThisFormulaIsTrue", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleGridCaptionApplyToTheRecord() As String
		Get
			Return ResourceManager.GetString("ManageRuleGridCaptionApplyToTheRecord", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleGridCaptionApplyToTheRow() As String
		Get
			Return ResourceManager.GetString("ManageRuleGridCaptionApplyToTheRow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleGridCaptionColumn() As String
		Get
			Return ResourceManager.GetString("ManageRuleGridCaptionColumn", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleGridCaptionColumnApplyTo() As String
		Get
			Return ResourceManager.GetString("ManageRuleGridCaptionColumnApplyTo", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleGridCaptionFormat() As String
		Get
			Return ResourceManager.GetString("ManageRuleGridCaptionFormat", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleGridCaptionRow() As String
		Get
			Return ResourceManager.GetString("ManageRuleGridCaptionRow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleGridCaptionRowApplyTo() As String
		Get
			Return ResourceManager.GetString("ManageRuleGridCaptionRowApplyTo", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleGridCaptionRule() As String
		Get
			Return ResourceManager.GetString("ManageRuleGridCaptionRule", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleGridCaptionStopIfTrue() As String
		Get
			Return ResourceManager.GetString("ManageRuleGridCaptionStopIfTrue", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleIconSet() As String
		Get
			Return ResourceManager.GetString("ManageRuleIconSet", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleIconSets() As String
		Get
			Return ResourceManager.GetString("ManageRuleIconSets", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleIconSetsDisplayEachIconAccordingToTheseRules() As String
		Get
			Return ResourceManager.GetString("ManageRuleIconSetsDisplayEachIconAccordingToTheseRules", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleIconSetsReverseIconOrder() As String
		Get
			Return ResourceManager.GetString("ManageRuleIconSetsReverseIconOrder", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleIconSetsValueIs() As String
		Get
			Return ResourceManager.GetString("ManageRuleIconSetsValueIs", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleIconSetsWhen() As String
		Get
			Return ResourceManager.GetString("ManageRuleIconSetsWhen", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleMillisecond() As String
		Get
			Return ResourceManager.GetString("ManageRuleMillisecond", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleNewRule() As String
		Get
			Return ResourceManager.GetString("ManageRuleNewRule", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleNoFormatSet() As String
		Get
			Return ResourceManager.GetString("ManageRuleNoFormatSet", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleRankedValuesBottom() As String
		Get
			Return ResourceManager.GetString("ManageRuleRankedValuesBottom", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleRankedValuesFormatValuesThatRankInThe() As String
		Get
			Return ResourceManager.GetString("ManageRuleRankedValuesFormatValuesThatRankInThe", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleRankedValuesOfTheColumnsCellValues() As String
		Get
			Return ResourceManager.GetString("ManageRuleRankedValuesOfTheColumnsCellValues", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleRankedValuesOfTheRowCellValues() As String
		Get
			Return ResourceManager.GetString("ManageRuleRankedValuesOfTheRowCellValues", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleRankedValuesTop() As String
		Get
			Return ResourceManager.GetString("ManageRuleRankedValuesTop", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleShowFormattingRules() As String
		Get
			Return ResourceManager.GetString("ManageRuleShowFormattingRules", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleSimpleRuleBaseFormat() As String
		Get
			Return ResourceManager.GetString("ManageRuleSimpleRuleBaseFormat", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleSpecificTextBeginningWith() As String
		Get
			Return ResourceManager.GetString("ManageRuleSpecificTextBeginningWith", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleSpecificTextContaining() As String
		Get
			Return ResourceManager.GetString("ManageRuleSpecificTextContaining", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleSpecificTextEndingWith() As String
		Get
			Return ResourceManager.GetString("ManageRuleSpecificTextEndingWith", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleSpecificTextNotContaining() As String
		Get
			Return ResourceManager.GetString("ManageRuleSpecificTextNotContaining", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleThatContainBlanks() As String
		Get
			Return ResourceManager.GetString("ManageRuleThatContainBlanks", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleThatContainCellValue() As String
		Get
			Return ResourceManager.GetString("ManageRuleThatContainCellValue", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleThatContainDatesOccurring() As String
		Get
			Return ResourceManager.GetString("ManageRuleThatContainDatesOccurring", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleThatContainErrors() As String
		Get
			Return ResourceManager.GetString("ManageRuleThatContainErrors", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleThatContainFormatOnlyCellsWith() As String
		Get
			Return ResourceManager.GetString("ManageRuleThatContainFormatOnlyCellsWith", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleThatContainNoBlanks() As String
		Get
			Return ResourceManager.GetString("ManageRuleThatContainNoBlanks", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleThatContainNoErrors() As String
		Get
			Return ResourceManager.GetString("ManageRuleThatContainNoErrors", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleThatContainSpecificText() As String
		Get
			Return ResourceManager.GetString("ManageRuleThatContainSpecificText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleUniqueOrDuplicateDuplicate() As String
		Get
			Return ResourceManager.GetString("ManageRuleUniqueOrDuplicateDuplicate", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleUniqueOrDuplicateFormatAll() As String
		Get
			Return ResourceManager.GetString("ManageRuleUniqueOrDuplicateFormatAll", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleUniqueOrDuplicateUnique() As String
		Get
			Return ResourceManager.GetString("ManageRuleUniqueOrDuplicateUnique", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleUniqueOrDuplicateValuesInTheSelectedRange() As String
		Get
			Return ResourceManager.GetString("ManageRuleUniqueOrDuplicateValuesInTheSelectedRange", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleUniqueOrDuplicateValuesInTheSelectedRangeRow() As String
		Get
			Return ResourceManager.GetString("ManageRuleUniqueOrDuplicateValuesInTheSelectedRangeRow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleUp() As String
		Get
			Return ResourceManager.GetString("ManageRuleUp", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ManageRuleValuesFor() As String
		Get
			Return ResourceManager.GetString("ManageRuleValuesFor", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property MaskBoxValidateError() As String
		Get
			Return ResourceManager.GetString("MaskBoxValidateError", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Millisecs() As String
		Get
			Return ResourceManager.GetString("Millisecs", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Mins() As String
		Get
			Return ResourceManager.GetString("Mins", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NavigatorAppendButtonHint() As String
		Get
			Return ResourceManager.GetString("NavigatorAppendButtonHint", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NavigatorCancelEditButtonHint() As String
		Get
			Return ResourceManager.GetString("NavigatorCancelEditButtonHint", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NavigatorEditButtonHint() As String
		Get
			Return ResourceManager.GetString("NavigatorEditButtonHint", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NavigatorEndEditButtonHint() As String
		Get
			Return ResourceManager.GetString("NavigatorEndEditButtonHint", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NavigatorFirstButtonHint() As String
		Get
			Return ResourceManager.GetString("NavigatorFirstButtonHint", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NavigatorLastButtonHint() As String
		Get
			Return ResourceManager.GetString("NavigatorLastButtonHint", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NavigatorNextButtonHint() As String
		Get
			Return ResourceManager.GetString("NavigatorNextButtonHint", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NavigatorNextPageButtonHint() As String
		Get
			Return ResourceManager.GetString("NavigatorNextPageButtonHint", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NavigatorPreviousButtonHint() As String
		Get
			Return ResourceManager.GetString("NavigatorPreviousButtonHint", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NavigatorPreviousPageButtonHint() As String
		Get
			Return ResourceManager.GetString("NavigatorPreviousPageButtonHint", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NavigatorRemoveButtonHint() As String
		Get
			Return ResourceManager.GetString("NavigatorRemoveButtonHint", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NavigatorTextStringFormat() As String
		Get
			Return ResourceManager.GetString("NavigatorTextStringFormat", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NewEditFormattingRuleEditTheRuleDescription() As String
		Get
			Return ResourceManager.GetString("NewEditFormattingRuleEditTheRuleDescription", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NewEditFormattingRuleFormatAllCellsBasedOnTheirValues() As String
		Get
			Return ResourceManager.GetString("NewEditFormattingRuleFormatAllCellsBasedOnTheirValues", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NewEditFormattingRuleFormatOnlyCellsThatContain() As String
		Get
			Return ResourceManager.GetString("NewEditFormattingRuleFormatOnlyCellsThatContain", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NewEditFormattingRuleFormatOnlyChangingValues() As String
		Get
			Return ResourceManager.GetString("NewEditFormattingRuleFormatOnlyChangingValues", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NewEditFormattingRuleFormatOnlyTopOrBottomRankedValues() As String
		Get
			Return ResourceManager.GetString("NewEditFormattingRuleFormatOnlyTopOrBottomRankedValues", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NewEditFormattingRuleFormatOnlyUniqueOrDuplicateValues() As String
		Get
			Return ResourceManager.GetString("NewEditFormattingRuleFormatOnlyUniqueOrDuplicateValues", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NewEditFormattingRuleFormatOnlyValuesThatAreAboveOrBelowAverage() As String
		Get
			Return ResourceManager.GetString("NewEditFormattingRuleFormatOnlyValuesThatAreAboveOrBelowAverage", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NewEditFormattingRuleSelectARuleType() As String
		Get
			Return ResourceManager.GetString("NewEditFormattingRuleSelectARuleType", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NewEditFormattingRuleUseAFormulaToDetermineWhichCellsToFormat() As String
		Get
			Return ResourceManager.GetString("NewEditFormattingRuleUseAFormulaToDetermineWhichCellsToFormat", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NewFormattingRule() As String
		Get
			Return ResourceManager.GetString("NewFormattingRule", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property None() As String
		Get
			Return ResourceManager.GetString("None", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NoneItemText() As String
		Get
			Return ResourceManager.GetString("NoneItemText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property NotValidArrayLength() As String
		Get
			Return ResourceManager.GetString("NotValidArrayLength", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property OfficeNavigationOptions() As String
		Get
			Return ResourceManager.GetString("OfficeNavigationOptions", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property OK() As String
		Get
			Return ResourceManager.GetString("OK", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditCopyImageError() As String
		Get
			Return ResourceManager.GetString("PictureEditCopyImageError", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditMenuCopy() As String
		Get
			Return ResourceManager.GetString("PictureEditMenuCopy", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditMenuCut() As String
		Get
			Return ResourceManager.GetString("PictureEditMenuCut", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditMenuDelete() As String
		Get
			Return ResourceManager.GetString("PictureEditMenuDelete", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditMenuEdit() As String
		Get
			Return ResourceManager.GetString("PictureEditMenuEdit", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditMenuFitImage() As String
		Get
			Return ResourceManager.GetString("PictureEditMenuFitImage", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditMenuFullSize() As String
		Get
			Return ResourceManager.GetString("PictureEditMenuFullSize", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditMenuLoad() As String
		Get
			Return ResourceManager.GetString("PictureEditMenuLoad", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditMenuPaste() As String
		Get
			Return ResourceManager.GetString("PictureEditMenuPaste", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditMenuSave() As String
		Get
			Return ResourceManager.GetString("PictureEditMenuSave", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditMenuZoom() As String
		Get
			Return ResourceManager.GetString("PictureEditMenuZoom", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditMenuZoomIn() As String
		Get
			Return ResourceManager.GetString("PictureEditMenuZoomIn", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditMenuZoomOut() As String
		Get
			Return ResourceManager.GetString("PictureEditMenuZoomOut", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditMenuZoomTo() As String
		Get
			Return ResourceManager.GetString("PictureEditMenuZoomTo", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditMenuZoomToolTip() As String
		Get
			Return ResourceManager.GetString("PictureEditMenuZoomToolTip", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditOpenFileError() As String
		Get
			Return ResourceManager.GetString("PictureEditOpenFileError", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditOpenFileErrorCaption() As String
		Get
			Return ResourceManager.GetString("PictureEditOpenFileErrorCaption", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditOpenFileFilter() As String
		Get
			Return ResourceManager.GetString("PictureEditOpenFileFilter", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditOpenFileTitle() As String
		Get
			Return ResourceManager.GetString("PictureEditOpenFileTitle", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditSaveFileFilter() As String
		Get
			Return ResourceManager.GetString("PictureEditSaveFileFilter", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PictureEditSaveFileTitle() As String
		Get
			Return ResourceManager.GetString("PictureEditSaveFileTitle", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewBusy() As String
		Get
			Return ResourceManager.GetString("PreviewBusy", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewDoorOpen() As String
		Get
			Return ResourceManager.GetString("PreviewDoorOpen", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewDriverUpdateNeeded() As String
		Get
			Return ResourceManager.GetString("PreviewDriverUpdateNeeded", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewError() As String
		Get
			Return ResourceManager.GetString("PreviewError", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewInitializing() As String
		Get
			Return ResourceManager.GetString("PreviewInitializing", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewIOActive() As String
		Get
			Return ResourceManager.GetString("PreviewIOActive", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewManualFeed() As String
		Get
			Return ResourceManager.GetString("PreviewManualFeed", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewNotAvaible() As String
		Get
			Return ResourceManager.GetString("PreviewNotAvaible", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewNoToner() As String
		Get
			Return ResourceManager.GetString("PreviewNoToner", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewOffline() As String
		Get
			Return ResourceManager.GetString("PreviewOffline", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewOutOfMemory() As String
		Get
			Return ResourceManager.GetString("PreviewOutOfMemory", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewOutputBinFull() As String
		Get
			Return ResourceManager.GetString("PreviewOutputBinFull", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewPagePunt() As String
		Get
			Return ResourceManager.GetString("PreviewPagePunt", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewPanelText() As String
		Get
			Return ResourceManager.GetString("PreviewPanelText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewPaperJam() As String
		Get
			Return ResourceManager.GetString("PreviewPaperJam", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewPaperOut() As String
		Get
			Return ResourceManager.GetString("PreviewPaperOut", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewPaperProblem() As String
		Get
			Return ResourceManager.GetString("PreviewPaperProblem", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewPaused() As String
		Get
			Return ResourceManager.GetString("PreviewPaused", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewPendingDeletion() As String
		Get
			Return ResourceManager.GetString("PreviewPendingDeletion", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewPowerSave() As String
		Get
			Return ResourceManager.GetString("PreviewPowerSave", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewPrinting() As String
		Get
			Return ResourceManager.GetString("PreviewPrinting", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewProcessing() As String
		Get
			Return ResourceManager.GetString("PreviewProcessing", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewReady() As String
		Get
			Return ResourceManager.GetString("PreviewReady", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewServerOffline() As String
		Get
			Return ResourceManager.GetString("PreviewServerOffline", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewServerUnknown() As String
		Get
			Return ResourceManager.GetString("PreviewServerUnknown", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewTonerLow() As String
		Get
			Return ResourceManager.GetString("PreviewTonerLow", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewUserIntervention() As String
		Get
			Return ResourceManager.GetString("PreviewUserIntervention", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewWaiting() As String
		Get
			Return ResourceManager.GetString("PreviewWaiting", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property PreviewWarmingUp() As String
		Get
			Return ResourceManager.GetString("PreviewWarmingUp", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ProgressCancel() As String
		Get
			Return ResourceManager.GetString("ProgressCancel", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ProgressCancelPending() As String
		Get
			Return ResourceManager.GetString("ProgressCancelPending", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ProgressCopyingData() As String
		Get
			Return ResourceManager.GetString("ProgressCopyingData", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ProgressCreateDocument() As String
		Get
			Return ResourceManager.GetString("ProgressCreateDocument", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ProgressExport() As String
		Get
			Return ResourceManager.GetString("ProgressExport", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ProgressLoadingData() As String
		Get
			Return ResourceManager.GetString("ProgressLoadingData", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ProgressPanelDefaultCaption() As String
		Get
			Return ResourceManager.GetString("ProgressPanelDefaultCaption", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ProgressPanelDefaultDescription() As String
		Get
			Return ResourceManager.GetString("ProgressPanelDefaultDescription", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ProgressPastingData() As String
		Get
			Return ResourceManager.GetString("ProgressPastingData", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property ProgressPrinting() As String
		Get
			Return ResourceManager.GetString("ProgressPrinting", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property RestoreLayoutDialogFileFilter() As String
		Get
			Return ResourceManager.GetString("RestoreLayoutDialogFileFilter", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property RestoreLayoutDialogTitle() As String
		Get
			Return ResourceManager.GetString("RestoreLayoutDialogTitle", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property SaveLayoutDialogFileFilter() As String
		Get
			Return ResourceManager.GetString("SaveLayoutDialogFileFilter", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property SaveLayoutDialogTitle() As String
		Get
			Return ResourceManager.GetString("SaveLayoutDialogTitle", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property SearchControlNullValuePrompt() As String
		Get
			Return ResourceManager.GetString("SearchControlNullValuePrompt", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property SearchControlSearchByMemberAny() As String
		Get
			Return ResourceManager.GetString("SearchControlSearchByMemberAny", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property SearchForColumn() As String
		Get
			Return ResourceManager.GetString("SearchForColumn", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property SearchForField() As String
		Get
			Return ResourceManager.GetString("SearchForField", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Secs() As String
		Get
			Return ResourceManager.GetString("Secs", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TabHeaderButtonClose() As String
		Get
			Return ResourceManager.GetString("TabHeaderButtonClose", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TabHeaderButtonDown() As String
		Get
			Return ResourceManager.GetString("TabHeaderButtonDown", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TabHeaderButtonNext() As String
		Get
			Return ResourceManager.GetString("TabHeaderButtonNext", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TabHeaderButtonPin() As String
		Get
			Return ResourceManager.GetString("TabHeaderButtonPin", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TabHeaderButtonPrev() As String
		Get
			Return ResourceManager.GetString("TabHeaderButtonPrev", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TabHeaderButtonUnpin() As String
		Get
			Return ResourceManager.GetString("TabHeaderButtonUnpin", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TabHeaderButtonUp() As String
		Get
			Return ResourceManager.GetString("TabHeaderButtonUp", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TabHeaderSelectorButton() As String
		Get
			Return ResourceManager.GetString("TabHeaderSelectorButton", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TakePictureDialogCapture() As String
		Get
			Return ResourceManager.GetString("TakePictureDialogCapture", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TakePictureDialogSave() As String
		Get
			Return ResourceManager.GetString("TakePictureDialogSave", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TakePictureDialogTitle() As String
		Get
			Return ResourceManager.GetString("TakePictureDialogTitle", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TakePictureDialogTryAgain() As String
		Get
			Return ResourceManager.GetString("TakePictureDialogTryAgain", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TakePictureMenuItem() As String
		Get
			Return ResourceManager.GetString("TakePictureMenuItem", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TextEditMenuCopy() As String
		Get
			Return ResourceManager.GetString("TextEditMenuCopy", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TextEditMenuCut() As String
		Get
			Return ResourceManager.GetString("TextEditMenuCut", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TextEditMenuDelete() As String
		Get
			Return ResourceManager.GetString("TextEditMenuDelete", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TextEditMenuPaste() As String
		Get
			Return ResourceManager.GetString("TextEditMenuPaste", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TextEditMenuSelectAll() As String
		Get
			Return ResourceManager.GetString("TextEditMenuSelectAll", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TextEditMenuUndo() As String
		Get
			Return ResourceManager.GetString("TextEditMenuUndo", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TimeSpanDays() As String
		Get
			Return ResourceManager.GetString("TimeSpanDays", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TimeSpanDaysPlural() As String
		Get
			Return ResourceManager.GetString("TimeSpanDaysPlural", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TimeSpanDaysShort() As String
		Get
			Return ResourceManager.GetString("TimeSpanDaysShort", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TimeSpanFractionalSeconds() As String
		Get
			Return ResourceManager.GetString("TimeSpanFractionalSeconds", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TimeSpanFractionalSecondsPlural() As String
		Get
			Return ResourceManager.GetString("TimeSpanFractionalSecondsPlural", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TimeSpanFractionalSecondsShort() As String
		Get
			Return ResourceManager.GetString("TimeSpanFractionalSecondsShort", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TimeSpanHours() As String
		Get
			Return ResourceManager.GetString("TimeSpanHours", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TimeSpanHoursPlural() As String
		Get
			Return ResourceManager.GetString("TimeSpanHoursPlural", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TimeSpanHoursShort() As String
		Get
			Return ResourceManager.GetString("TimeSpanHoursShort", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TimeSpanMilliseconds() As String
		Get
			Return ResourceManager.GetString("TimeSpanMilliseconds", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TimeSpanMillisecondsPlural() As String
		Get
			Return ResourceManager.GetString("TimeSpanMillisecondsPlural", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TimeSpanMillisecondsShort() As String
		Get
			Return ResourceManager.GetString("TimeSpanMillisecondsShort", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TimeSpanMinutes() As String
		Get
			Return ResourceManager.GetString("TimeSpanMinutes", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TimeSpanMinutesPlural() As String
		Get
			Return ResourceManager.GetString("TimeSpanMinutesPlural", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TimeSpanMinutesShort() As String
		Get
			Return ResourceManager.GetString("TimeSpanMinutesShort", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TimeSpanSeconds() As String
		Get
			Return ResourceManager.GetString("TimeSpanSeconds", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TimeSpanSecondsPlural() As String
		Get
			Return ResourceManager.GetString("TimeSpanSecondsPlural", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TimeSpanSecondsShort() As String
		Get
			Return ResourceManager.GetString("TimeSpanSecondsShort", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property TransparentBackColorNotSupported() As String
		Get
			Return ResourceManager.GetString("TransparentBackColorNotSupported", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property UnknownPictureFormat() As String
		Get
			Return ResourceManager.GetString("UnknownPictureFormat", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Version() As String
		Get
			Return ResourceManager.GetString("Version", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property XtraMessageBoxAbortButtonText() As String
		Get
			Return ResourceManager.GetString("XtraMessageBoxAbortButtonText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property XtraMessageBoxCancelButtonText() As String
		Get
			Return ResourceManager.GetString("XtraMessageBoxCancelButtonText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property XtraMessageBoxDoNotShowThisMessageAgain() As String
		Get
			Return ResourceManager.GetString("XtraMessageBoxDoNotShowThisMessageAgain", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property XtraMessageBoxIgnoreButtonText() As String
		Get
			Return ResourceManager.GetString("XtraMessageBoxIgnoreButtonText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property XtraMessageBoxNoButtonText() As String
		Get
			Return ResourceManager.GetString("XtraMessageBoxNoButtonText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property XtraMessageBoxOkButtonText() As String
		Get
			Return ResourceManager.GetString("XtraMessageBoxOkButtonText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property XtraMessageBoxRetryButtonText() As String
		Get
			Return ResourceManager.GetString("XtraMessageBoxRetryButtonText", resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property XtraMessageBoxYesButtonText() As String
		Get
			Return ResourceManager.GetString("XtraMessageBoxYesButtonText", resourceCulture)
		End Get
	End Property
End Class
