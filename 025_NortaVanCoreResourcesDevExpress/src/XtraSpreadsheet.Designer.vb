'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Partial Public Class XtraSpreadsheet
    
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
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.XtraSpreadsheet", GetType(XtraSpreadsheet).Assembly)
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
    
    Public Shared ReadOnly Property Caption_Bytes() As String
        Get
            Return ResourceManager.GetString("Caption_Bytes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleAccent() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleAccent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleBad() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleBad", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleCalculation() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleCalculation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleCheckCell() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleCheckCell", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleComma() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleComma", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleComma0() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleComma0", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleCurrency() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleCurrency", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleCurrency0() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleCurrency0", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleEmphasis() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleEmphasis", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleExplanatoryText() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleExplanatoryText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleFollowedHyperlink() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleFollowedHyperlink", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleGood() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleGood", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleHeading() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleHeading", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleHeading2() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleHeading2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleHyperlink() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleHyperlink", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleInput() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleInput", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleLinkedCell() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleLinkedCell", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleNeutral() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleNeutral", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleNormal() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleNormal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleNote() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleNote", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleOutput() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleOutput", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStylePercent() As String
        Get
            Return ResourceManager.GetString("Caption_CellStylePercent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleTitle() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleTotal() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleTotal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CellStyleWarningText() As String
        Get
            Return ResourceManager.GetString("Caption_CellStyleWarningText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ChangeChartHorizontalAxisTitleFormLabel() As String
        Get
            Return ResourceManager.GetString("Caption_ChangeChartHorizontalAxisTitleFormLabel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ChangeChartTitleFormLabel() As String
        Get
            Return ResourceManager.GetString("Caption_ChangeChartTitleFormLabel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ChangeChartVerticalAxisTitleFormLabel() As String
        Get
            Return ResourceManager.GetString("Caption_ChangeChartVerticalAxisTitleFormLabel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ChartStyle() As String
        Get
            Return ResourceManager.GetString("Caption_ChartStyle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ColorAutomatic() As String
        Get
            Return ResourceManager.GetString("Caption_ColorAutomatic", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormatting_Duplicate() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormatting_Duplicate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormatting_Unique() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormatting_Unique", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingAboveAverageRule_FormText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingAboveAverageRule_FormText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingAboveAverageRule_LabelHeaderText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingAboveAverageRule_LabelHeaderText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingAboveAverageRule_LabelWithText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingAboveAverageRule_LabelWithText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingBelowAverageRule_FormText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingBelowAverageRule_FormText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingBelowAverageRule_LabelHeaderText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingBelowAverageRule_LabelHeaderText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingBelowAverageRule_LabelWithText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingBelowAverageRule_LabelWithText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingBetweenRule_FormText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingBetweenRule_FormText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingBetweenRule_LabelHeaderText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingBetweenRule_LabelHeaderText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingBottom10PercentRule_FormText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingBottom10PercentRule_FormText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingBottom10Rule_FormText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingBottom10Rule_FormText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingBottomRule_LabelHeaderText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingBottomRule_LabelHeaderText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingDateOccurringRule_FormText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingDateOccurringRule_FormText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingDateOccurringRule_LabelHeaderText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingDateOccurringRule_LabelHeaderText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingDateOccurringRule_LabelWithText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingDateOccurringRule_LabelWithText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingDuplicateValuesRule_FormText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingDuplicateValuesRule_FormText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingDuplicateValuesRule_LabelHeaderText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingDuplicateValuesRule_LabelHeaderText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingDuplicateValuesRule_LabelWithText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingDuplicateValuesRule_LabelWithText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingEqualToRule_FormText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingEqualToRule_FormText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingEqualToRule_LabelHeaderText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingEqualToRule_LabelHeaderText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingGreaterThanRule_FormText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingGreaterThanRule_FormText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingGreaterThanRule_LabelHeaderText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingGreaterThanRule_LabelHeaderText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingLessThanRule_FormText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingLessThanRule_FormText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingLessThanRule_LabelHeaderText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingLessThanRule_LabelHeaderText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingTextContainsRule_FormText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingTextContainsRule_FormText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingTextContainsRule_LabelHeaderText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingTextContainsRule_LabelHeaderText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingTop10PercentRule_FormText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingTop10PercentRule_FormText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingTop10Rule_FormText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingTop10Rule_FormText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingTopBottomPercentRule_LabelWithText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingTopBottomPercentRule_LabelWithText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingTopBottomRule_LabelWithText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingTopBottomRule_LabelWithText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_ConditionalFormattingTopRule_LabelHeaderText() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalFormattingTopRule_LabelHeaderText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CreateTable() As String
        Get
            Return ResourceManager.GetString("Caption_CreateTable", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyCheckedBy() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyCheckedBy", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyClient() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyClient", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyDateCompleted() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyDateCompleted", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyDepartment() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyDepartment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyDestination() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyDestination", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyDisposition() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyDisposition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyDivision() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyDivision", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyDocumentNumber() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyDocumentNumber", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyEditor() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyEditor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyForwardTo() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyForwardTo", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyGroup() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyLanguage() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyLanguage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyMailstop() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyMailstop", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyMatter() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyMatter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyNo() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyNo", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyOffice() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyOffice", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyOwner() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyOwner", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyProject() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyProject", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyPublisher() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyPublisher", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyPurpose() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyPurpose", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyReceivedFrom() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyReceivedFrom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyRecordedBy() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyRecordedBy", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyRecordedDate() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyRecordedDate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyReference() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyReference", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertySource() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertySource", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyStatus() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyStatus", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyTelephoneNumber() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyTelephoneNumber", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyTypeBoolean() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyTypeBoolean", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyTypeDateTime() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyTypeDateTime", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyTypeNumber() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyTypeNumber", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyTypeText() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyTypeText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyTypist() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyTypist", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomPropertyYes() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyYes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_CustomTableStyleCategory() As String
        Get
            Return ResourceManager.GetString("Caption_CustomTableStyleCategory", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DarkTableStyleCategory() As String
        Get
            Return ResourceManager.GetString("Caption_DarkTableStyleCategory", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DarkTableStyleNamePart() As String
        Get
            Return ResourceManager.GetString("Caption_DarkTableStyleNamePart", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationAnyValue() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationAnyValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationBetween() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationBetween", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationCustom() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationCustom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationDate() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationDate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationDecimal() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationDecimal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationEndDate() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationEndDate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationEndTime() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationEndTime", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationEqual() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationEqual", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationFormula() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationFormula", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationGreaterThan() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationGreaterThan", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationGreaterThanOrEqual() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationGreaterThanOrEqual", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationInformation() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationInformation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationLength() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationLength", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationLessThan() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationLessThan", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationLessThanOrEqual() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationLessThanOrEqual", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationList() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationList", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationMaximum() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationMaximum", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationMinimum() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationMinimum", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationNotBetween() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationNotBetween", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationNotEqual() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationNotEqual", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationSource() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationSource", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationStartDate() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationStartDate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationStartTime() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationStartTime", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationStop() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationStop", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationTextLength() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationTextLength", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationTime() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationTime", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationValue() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationWarning() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationWarning", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_DataValidationWholeNumber() As String
        Get
            Return ResourceManager.GetString("Caption_DataValidationWholeNumber", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_EditDefinedNameFormTitle() As String
        Get
            Return ResourceManager.GetString("Caption_EditDefinedNameFormTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_EditProtectedRangeFormTitle() As String
        Get
            Return ResourceManager.GetString("Caption_EditProtectedRangeFormTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_FormatNumberCustom() As String
        Get
            Return ResourceManager.GetString("Caption_FormatNumberCustom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_FormatNumberDate() As String
        Get
            Return ResourceManager.GetString("Caption_FormatNumberDate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_FormatPictureAutomatic() As String
        Get
            Return ResourceManager.GetString("Caption_FormatPictureAutomatic", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_FormatPictureBlackAndWhite() As String
        Get
            Return ResourceManager.GetString("Caption_FormatPictureBlackAndWhite", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_FormatPictureGrayscale() As String
        Get
            Return ResourceManager.GetString("Caption_FormatPictureGrayscale", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_FormatPictureWashout() As String
        Get
            Return ResourceManager.GetString("Caption_FormatPictureWashout", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_FunctionArgumentAny() As String
        Get
            Return ResourceManager.GetString("Caption_FunctionArgumentAny", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_FunctionArgumentArray() As String
        Get
            Return ResourceManager.GetString("Caption_FunctionArgumentArray", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_FunctionArgumentLogical() As String
        Get
            Return ResourceManager.GetString("Caption_FunctionArgumentLogical", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_FunctionArgumentNumber() As String
        Get
            Return ResourceManager.GetString("Caption_FunctionArgumentNumber", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_FunctionArgumentReference() As String
        Get
            Return ResourceManager.GetString("Caption_FunctionArgumentReference", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_FunctionArgumentText() As String
        Get
            Return ResourceManager.GetString("Caption_FunctionArgumentText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_FunctionTakesNoArguments() As String
        Get
            Return ResourceManager.GetString("Caption_FunctionTakesNoArguments", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_FunctionUndefined() As String
        Get
            Return ResourceManager.GetString("Caption_FunctionUndefined", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GenericFilterOperatorAfter() As String
        Get
            Return ResourceManager.GetString("Caption_GenericFilterOperatorAfter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GenericFilterOperatorAfterOrEqual() As String
        Get
            Return ResourceManager.GetString("Caption_GenericFilterOperatorAfterOrEqual", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GenericFilterOperatorBefore() As String
        Get
            Return ResourceManager.GetString("Caption_GenericFilterOperatorBefore", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GenericFilterOperatorBeforeOrEqual() As String
        Get
            Return ResourceManager.GetString("Caption_GenericFilterOperatorBeforeOrEqual", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GenericFilterOperatorBeginsWith() As String
        Get
            Return ResourceManager.GetString("Caption_GenericFilterOperatorBeginsWith", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GenericFilterOperatorBetween() As String
        Get
            Return ResourceManager.GetString("Caption_GenericFilterOperatorBetween", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GenericFilterOperatorContains() As String
        Get
            Return ResourceManager.GetString("Caption_GenericFilterOperatorContains", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GenericFilterOperatorDoesNotBeginWith() As String
        Get
            Return ResourceManager.GetString("Caption_GenericFilterOperatorDoesNotBeginWith", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GenericFilterOperatorDoesNotContain() As String
        Get
            Return ResourceManager.GetString("Caption_GenericFilterOperatorDoesNotContain", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GenericFilterOperatorDoesNotEndWith() As String
        Get
            Return ResourceManager.GetString("Caption_GenericFilterOperatorDoesNotEndWith", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GenericFilterOperatorDoesNotEqual() As String
        Get
            Return ResourceManager.GetString("Caption_GenericFilterOperatorDoesNotEqual", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GenericFilterOperatorEndsWith() As String
        Get
            Return ResourceManager.GetString("Caption_GenericFilterOperatorEndsWith", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GenericFilterOperatorEquals() As String
        Get
            Return ResourceManager.GetString("Caption_GenericFilterOperatorEquals", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GenericFilterOperatorGreater() As String
        Get
            Return ResourceManager.GetString("Caption_GenericFilterOperatorGreater", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GenericFilterOperatorGreaterOrEqual() As String
        Get
            Return ResourceManager.GetString("Caption_GenericFilterOperatorGreaterOrEqual", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GenericFilterOperatorLess() As String
        Get
            Return ResourceManager.GetString("Caption_GenericFilterOperatorLess", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GenericFilterOperatorLessOrEqual() As String
        Get
            Return ResourceManager.GetString("Caption_GenericFilterOperatorLessOrEqual", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GenericFilterOperatorNone() As String
        Get
            Return ResourceManager.GetString("Caption_GenericFilterOperatorNone", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GenericFilterOperatorNotBetween() As String
        Get
            Return ResourceManager.GetString("Caption_GenericFilterOperatorNotBetween", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupAlignment() As String
        Get
            Return ResourceManager.GetString("Caption_GroupAlignment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupArrange() As String
        Get
            Return ResourceManager.GetString("Caption_GroupArrange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupCells() As String
        Get
            Return ResourceManager.GetString("Caption_GroupCells", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupChanges() As String
        Get
            Return ResourceManager.GetString("Caption_GroupChanges", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupCharts() As String
        Get
            Return ResourceManager.GetString("Caption_GroupCharts", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupChartsDesignData() As String
        Get
            Return ResourceManager.GetString("Caption_GroupChartsDesignData", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupChartsDesignLayouts() As String
        Get
            Return ResourceManager.GetString("Caption_GroupChartsDesignLayouts", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupChartsDesignLocation() As String
        Get
            Return ResourceManager.GetString("Caption_GroupChartsDesignLocation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupChartsDesignStyles() As String
        Get
            Return ResourceManager.GetString("Caption_GroupChartsDesignStyles", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupChartsDesignType() As String
        Get
            Return ResourceManager.GetString("Caption_GroupChartsDesignType", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupChartsLayoutAnalysis() As String
        Get
            Return ResourceManager.GetString("Caption_GroupChartsLayoutAnalysis", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupChartsLayoutAxes() As String
        Get
            Return ResourceManager.GetString("Caption_GroupChartsLayoutAxes", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupChartsLayoutLabels() As String
        Get
            Return ResourceManager.GetString("Caption_GroupChartsLayoutLabels", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupClipboard() As String
        Get
            Return ResourceManager.GetString("Caption_GroupClipboard", resourceCulture)
        End Get
    End Property
End Class
