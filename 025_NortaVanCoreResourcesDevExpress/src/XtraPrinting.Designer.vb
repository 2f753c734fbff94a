
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class XtraPrinting
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.XtraPrinting", GetType(XtraPrinting).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property
    
    Public Shared ReadOnly Property Accessibility_Barcode_Name() As String
        Get
            Return ResourceManager.GetString("Accessibility_Barcode_Name", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Accessibility_CharacterComb_Name() As String
        Get
            Return ResourceManager.GetString("Accessibility_CharacterComb_Name", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Accessibility_Chart_Name() As String
        Get
            Return ResourceManager.GetString("Accessibility_Chart_Name", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Accessibility_CheckBox_DescriptionFormat() As String
        Get
            Return ResourceManager.GetString("Accessibility_CheckBox_DescriptionFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Accessibility_CheckBox_Name() As String
        Get
            Return ResourceManager.GetString("Accessibility_CheckBox_Name", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Accessibility_Gauge_Name() As String
        Get
            Return ResourceManager.GetString("Accessibility_Gauge_Name", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Accessibility_Image_Name() As String
        Get
            Return ResourceManager.GetString("Accessibility_Image_Name", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Accessibility_Line_Name() As String
        Get
            Return ResourceManager.GetString("Accessibility_Line_Name", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Accessibility_PageInfo_Name() As String
        Get
            Return ResourceManager.GetString("Accessibility_PageInfo_Name", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Accessibility_ProgressBar_Name() As String
        Get
            Return ResourceManager.GetString("Accessibility_ProgressBar_Name", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Accessibility_Shape_Name() As String
        Get
            Return ResourceManager.GetString("Accessibility_Shape_Name", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Accessibility_Sparkline_Name() As String
        Get
            Return ResourceManager.GetString("Accessibility_Sparkline_Name", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Accessibility_ZipCode_Name() As String
        Get
            Return ResourceManager.GetString("Accessibility_ZipCode_Name", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property barExport_BMP() As String
        Get
            Return ResourceManager.GetString("barExport_BMP", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property barExport_CSV_Document() As String
        Get
            Return ResourceManager.GetString("barExport_CSV_Document", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property barExport_EMF() As String
        Get
            Return ResourceManager.GetString("barExport_EMF", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property barExport_Excel_Document() As String
        Get
            Return ResourceManager.GetString("barExport_Excel_Document", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property barExport_GIF() As String
        Get
            Return ResourceManager.GetString("barExport_GIF", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property barExport_HTMLDocument() As String
        Get
            Return ResourceManager.GetString("barExport_HTMLDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property barExport_JPEG() As String
        Get
            Return ResourceManager.GetString("barExport_JPEG", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property barExport_MHT_Document() As String
        Get
            Return ResourceManager.GetString("barExport_MHT_Document", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property barExport_PDF_Document() As String
        Get
            Return ResourceManager.GetString("barExport_PDF_Document", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property barExport_PNG() As String
        Get
            Return ResourceManager.GetString("barExport_PNG", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property barExport_RichTextDocument() As String
        Get
            Return ResourceManager.GetString("barExport_RichTextDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property barExport_Text_Document() As String
        Get
            Return ResourceManager.GetString("barExport_Text_Document", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property barExport_TIFF() As String
        Get
            Return ResourceManager.GetString("barExport_TIFF", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property barExport_WMF() As String
        Get
            Return ResourceManager.GetString("barExport_WMF", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BarText_MainMenu() As String
        Get
            Return ResourceManager.GetString("BarText_MainMenu", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BarText_StatusBar() As String
        Get
            Return ResourceManager.GetString("BarText_StatusBar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BarText_Toolbar() As String
        Get
            Return ResourceManager.GetString("BarText_Toolbar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Button_Apply() As String
        Get
            Return ResourceManager.GetString("Button_Apply", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Button_Cancel() As String
        Get
            Return ResourceManager.GetString("Button_Cancel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Button_Help() As String
        Get
            Return ResourceManager.GetString("Button_Help", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Button_Ok() As String
        Get
            Return ResourceManager.GetString("Button_Ok", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateRangeParameterEditor_CurrentMonth() As String
        Get
            Return ResourceManager.GetString("DateRangeParameterEditor_CurrentMonth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateRangeParameterEditor_CurrentQuarter() As String
        Get
            Return ResourceManager.GetString("DateRangeParameterEditor_CurrentQuarter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateRangeParameterEditor_CurrentWeek() As String
        Get
            Return ResourceManager.GetString("DateRangeParameterEditor_CurrentWeek", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateRangeParameterEditor_CurrentYear() As String
        Get
            Return ResourceManager.GetString("DateRangeParameterEditor_CurrentYear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateRangeParameterEditor_Last7Days() As String
        Get
            Return ResourceManager.GetString("DateRangeParameterEditor_Last7Days", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateRangeParameterEditor_LastMonth() As String
        Get
            Return ResourceManager.GetString("DateRangeParameterEditor_LastMonth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateRangeParameterEditor_LastWeek() As String
        Get
            Return ResourceManager.GetString("DateRangeParameterEditor_LastWeek", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateRangeParameterEditor_LastYear() As String
        Get
            Return ResourceManager.GetString("DateRangeParameterEditor_LastYear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateRangeParameterEditor_PreviousMonth() As String
        Get
            Return ResourceManager.GetString("DateRangeParameterEditor_PreviousMonth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateRangeParameterEditor_PreviousQuarter() As String
        Get
            Return ResourceManager.GetString("DateRangeParameterEditor_PreviousQuarter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateRangeParameterEditor_PreviousWeek() As String
        Get
            Return ResourceManager.GetString("DateRangeParameterEditor_PreviousWeek", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateRangeParameterEditor_PreviousYear() As String
        Get
            Return ResourceManager.GetString("DateRangeParameterEditor_PreviousYear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateRangeParameterEditor_Today() As String
        Get
            Return ResourceManager.GetString("DateRangeParameterEditor_Today", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DateRangeParameterEditor_Yesterday() As String
        Get
            Return ResourceManager.GetString("DateRangeParameterEditor_Yesterday", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property dlgSaveAs() As String
        Get
            Return ResourceManager.GetString("dlgSaveAs", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property dlgSendFrom() As String
        Get
            Return ResourceManager.GetString("dlgSendFrom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditingFieldEditorCategories_DateTime() As String
        Get
            Return ResourceManager.GetString("EditingFieldEditorCategories_DateTime", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditingFieldEditorCategories_Letters() As String
        Get
            Return ResourceManager.GetString("EditingFieldEditorCategories_Letters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditingFieldEditorCategories_Numeric() As String
        Get
            Return ResourceManager.GetString("EditingFieldEditorCategories_Numeric", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditingFieldEditors_Date() As String
        Get
            Return ResourceManager.GetString("EditingFieldEditors_Date", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditingFieldEditors_FixedPoint() As String
        Get
            Return ResourceManager.GetString("EditingFieldEditors_FixedPoint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditingFieldEditors_FixedPointPositive() As String
        Get
            Return ResourceManager.GetString("EditingFieldEditors_FixedPointPositive", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditingFieldEditors_Image() As String
        Get
            Return ResourceManager.GetString("EditingFieldEditors_Image", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditingFieldEditors_ImageAndSignature() As String
        Get
            Return ResourceManager.GetString("EditingFieldEditors_ImageAndSignature", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditingFieldEditors_Integer() As String
        Get
            Return ResourceManager.GetString("EditingFieldEditors_Integer", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditingFieldEditors_IntegerPositive() As String
        Get
            Return ResourceManager.GetString("EditingFieldEditors_IntegerPositive", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditingFieldEditors_OnlyLatinLetters() As String
        Get
            Return ResourceManager.GetString("EditingFieldEditors_OnlyLatinLetters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditingFieldEditors_OnlyLetters() As String
        Get
            Return ResourceManager.GetString("EditingFieldEditors_OnlyLetters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditingFieldEditors_OnlyLowercaseLetters() As String
        Get
            Return ResourceManager.GetString("EditingFieldEditors_OnlyLowercaseLetters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditingFieldEditors_OnlyUppercaseLetters() As String
        Get
            Return ResourceManager.GetString("EditingFieldEditors_OnlyUppercaseLetters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditingFieldEditors_Signature() As String
        Get
            Return ResourceManager.GetString("EditingFieldEditors_Signature", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EMail_From() As String
        Get
            Return ResourceManager.GetString("EMail_From", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EmptyString() As String
        Get
            Return ResourceManager.GetString("EmptyString", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_ConfirmationDoesNotMatchForm_Msg() As String
        Get
            Return ResourceManager.GetString("ExportOption_ConfirmationDoesNotMatchForm_Msg", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_ConfirmOpenPasswordForm_Caption() As String
        Get
            Return ResourceManager.GetString("ExportOption_ConfirmOpenPasswordForm_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_ConfirmOpenPasswordForm_Name() As String
        Get
            Return ResourceManager.GetString("ExportOption_ConfirmOpenPasswordForm_Name", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_ConfirmOpenPasswordForm_Note() As String
        Get
            Return ResourceManager.GetString("ExportOption_ConfirmOpenPasswordForm_Note", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_ConfirmPermissionsPasswordForm_Caption() As String
        Get
            Return ResourceManager.GetString("ExportOption_ConfirmPermissionsPasswordForm_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_ConfirmPermissionsPasswordForm_Name() As String
        Get
            Return ResourceManager.GetString("ExportOption_ConfirmPermissionsPasswordForm_Name", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_ConfirmPermissionsPasswordForm_Note() As String
        Get
            Return ResourceManager.GetString("ExportOption_ConfirmPermissionsPasswordForm_Note", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_CsvSeparator_UsingSystem() As String
        Get
            Return ResourceManager.GetString("ExportOption_CsvSeparator_UsingSystem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_DocxExportMode() As String
        Get
            Return ResourceManager.GetString("ExportOption_DocxExportMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_DocxExportMode_SingleFile() As String
        Get
            Return ResourceManager.GetString("ExportOption_DocxExportMode_SingleFile", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_DocxExportMode_SingleFilePageByPage() As String
        Get
            Return ResourceManager.GetString("ExportOption_DocxExportMode_SingleFilePageByPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_DocxExportWatermarks() As String
        Get
            Return ResourceManager.GetString("ExportOption_DocxExportWatermarks", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_DocxKeepRowHeight() As String
        Get
            Return ResourceManager.GetString("ExportOption_DocxKeepRowHeight", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_DocxPageRange() As String
        Get
            Return ResourceManager.GetString("ExportOption_DocxPageRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_DocxTableLayout() As String
        Get
            Return ResourceManager.GetString("ExportOption_DocxTableLayout", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_HtmlCharacterSet() As String
        Get
            Return ResourceManager.GetString("ExportOption_HtmlCharacterSet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_HtmlEmbedImagesInHTML() As String
        Get
            Return ResourceManager.GetString("ExportOption_HtmlEmbedImagesInHTML", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_HtmlExportMode() As String
        Get
            Return ResourceManager.GetString("ExportOption_HtmlExportMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_HtmlExportMode_DifferentFiles() As String
        Get
            Return ResourceManager.GetString("ExportOption_HtmlExportMode_DifferentFiles", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_HtmlExportMode_SingleFile() As String
        Get
            Return ResourceManager.GetString("ExportOption_HtmlExportMode_SingleFile", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_HtmlExportMode_SingleFilePageByPage() As String
        Get
            Return ResourceManager.GetString("ExportOption_HtmlExportMode_SingleFilePageByPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_HtmlExportWatermarks() As String
        Get
            Return ResourceManager.GetString("ExportOption_HtmlExportWatermarks", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_HtmlPageBorderColor() As String
        Get
            Return ResourceManager.GetString("ExportOption_HtmlPageBorderColor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_HtmlPageBorderWidth() As String
        Get
            Return ResourceManager.GetString("ExportOption_HtmlPageBorderWidth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_HtmlPageRange() As String
        Get
            Return ResourceManager.GetString("ExportOption_HtmlPageRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_HtmlRemoveSecondarySymbols() As String
        Get
            Return ResourceManager.GetString("ExportOption_HtmlRemoveSecondarySymbols", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_HtmlTableLayout() As String
        Get
            Return ResourceManager.GetString("ExportOption_HtmlTableLayout", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_HtmlTitle() As String
        Get
            Return ResourceManager.GetString("ExportOption_HtmlTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_ImageExportMode() As String
        Get
            Return ResourceManager.GetString("ExportOption_ImageExportMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_ImageExportMode_DifferentFiles() As String
        Get
            Return ResourceManager.GetString("ExportOption_ImageExportMode_DifferentFiles", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_ImageExportMode_SingleFile() As String
        Get
            Return ResourceManager.GetString("ExportOption_ImageExportMode_SingleFile", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_ImageExportMode_SingleFilePageByPage() As String
        Get
            Return ResourceManager.GetString("ExportOption_ImageExportMode_SingleFilePageByPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_ImageFormat() As String
        Get
            Return ResourceManager.GetString("ExportOption_ImageFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_ImagePageBorderColor() As String
        Get
            Return ResourceManager.GetString("ExportOption_ImagePageBorderColor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_ImagePageBorderWidth() As String
        Get
            Return ResourceManager.GetString("ExportOption_ImagePageBorderWidth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_ImagePageRange() As String
        Get
            Return ResourceManager.GetString("ExportOption_ImagePageRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_ImageResolution() As String
        Get
            Return ResourceManager.GetString("ExportOption_ImageResolution", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_NativeFormatCompressed() As String
        Get
            Return ResourceManager.GetString("ExportOption_NativeFormatCompressed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfACompatibility() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfACompatibility", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfACompatibility_None() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfACompatibility_None", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfACompatibility_PdfA1a() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfACompatibility_PdfA1a", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfACompatibility_PdfA1b() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfACompatibility_PdfA1b", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfACompatibility_PdfA2a() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfACompatibility_PdfA2a", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfACompatibility_PdfA2b() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfACompatibility_PdfA2b", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfACompatibility_PdfA3a() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfACompatibility_PdfA3a", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfACompatibility_PdfA3b() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfACompatibility_PdfA3b", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfChangingPermissions_AnyExceptExtractingPages() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfChangingPermissions_AnyExceptExtractingPages", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfChangingPermissions_CommentingFillingSigning() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfChangingPermissions_CommentingFillingSigning", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfChangingPermissions_FillingSigning() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfChangingPermissions_FillingSigning", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfChangingPermissions_InsertingDeletingRotating() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfChangingPermissions_InsertingDeletingRotating", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfChangingPermissions_None() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfChangingPermissions_None", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfCompressed() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfCompressed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfConvertImagesToJpeg() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfConvertImagesToJpeg", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfDocumentApplication() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfDocumentApplication", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfDocumentAuthor() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfDocumentAuthor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfDocumentKeywords() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfDocumentKeywords", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfDocumentSubject() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfDocumentSubject", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfDocumentTitle() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfDocumentTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfExportEditingFieldsToAcroForms() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfExportEditingFieldsToAcroForms", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfImageQuality() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfImageQuality", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfImageQuality_High() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfImageQuality_High", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfImageQuality_Highest() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfImageQuality_Highest", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfImageQuality_Low() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfImageQuality_Low", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfImageQuality_Lowest() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfImageQuality_Lowest", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfImageQuality_Medium() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfImageQuality_Medium", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfNeverEmbeddedFonts() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfNeverEmbeddedFonts", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfPageRange() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfPageRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfPasswordSecurityOptions() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfPasswordSecurityOptions", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfPasswordSecurityOptions_DocumentOpenPassword() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfPasswordSecurityOptions_DocumentOpenPassword", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfPasswordSecurityOptions_None() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfPasswordSecurityOptions_None", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfPasswordSecurityOptions_Permissions() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfPasswordSecurityOptions_Permissions", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfPrintingPermissions_HighResolution() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfPrintingPermissions_HighResolution", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfPrintingPermissions_LowResolution() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfPrintingPermissions_LowResolution", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfPrintingPermissions_None() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfPrintingPermissions_None", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfShowPrintDialogOnOpen() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfShowPrintDialogOnOpen", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfSignature_EmptyCertificate() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfSignature_EmptyCertificate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfSignature_Issuer() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfSignature_Issuer", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfSignature_ValidRange() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfSignature_ValidRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfSignatureOptions() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfSignatureOptions", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfSignatureOptions_Certificate() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfSignatureOptions_Certificate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfSignatureOptions_ContactInfo() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfSignatureOptions_ContactInfo", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfSignatureOptions_Image() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfSignatureOptions_Image", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfSignatureOptions_Location() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfSignatureOptions_Location", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfSignatureOptions_None() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfSignatureOptions_None", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfSignatureOptions_Reason() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfSignatureOptions_Reason", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfUACompatibility() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfUACompatibility", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfUACompatibility_None() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfUACompatibility_None", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_PdfUACompatibility_PdfUA1() As String
        Get
            Return ResourceManager.GetString("ExportOption_PdfUACompatibility_PdfUA1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_RtfExportMode() As String
        Get
            Return ResourceManager.GetString("ExportOption_RtfExportMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_RtfExportMode_SingleFile() As String
        Get
            Return ResourceManager.GetString("ExportOption_RtfExportMode_SingleFile", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_RtfExportMode_SingleFilePageByPage() As String
        Get
            Return ResourceManager.GetString("ExportOption_RtfExportMode_SingleFilePageByPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_RtfExportWatermarks() As String
        Get
            Return ResourceManager.GetString("ExportOption_RtfExportWatermarks", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_RtfPageRange() As String
        Get
            Return ResourceManager.GetString("ExportOption_RtfPageRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_TextEncoding() As String
        Get
            Return ResourceManager.GetString("ExportOption_TextEncoding", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_TextExportMode() As String
        Get
            Return ResourceManager.GetString("ExportOption_TextExportMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_TextExportMode_Text() As String
        Get
            Return ResourceManager.GetString("ExportOption_TextExportMode_Text", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_TextExportMode_Value() As String
        Get
            Return ResourceManager.GetString("ExportOption_TextExportMode_Value", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_TextQuoteStringsWithSeparators() As String
        Get
            Return ResourceManager.GetString("ExportOption_TextQuoteStringsWithSeparators", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_TextSeparator() As String
        Get
            Return ResourceManager.GetString("ExportOption_TextSeparator", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_TextSeparator_TabAlias() As String
        Get
            Return ResourceManager.GetString("ExportOption_TextSeparator_TabAlias", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XlsExportHyperlinks() As String
        Get
            Return ResourceManager.GetString("ExportOption_XlsExportHyperlinks", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XlsExportMode() As String
        Get
            Return ResourceManager.GetString("ExportOption_XlsExportMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XlsExportMode_DifferentFiles() As String
        Get
            Return ResourceManager.GetString("ExportOption_XlsExportMode_DifferentFiles", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XlsExportMode_SingleFile() As String
        Get
            Return ResourceManager.GetString("ExportOption_XlsExportMode_SingleFile", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XlsExportMode_SingleFilePageByPage() As String
        Get
            Return ResourceManager.GetString("ExportOption_XlsExportMode_SingleFilePageByPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XlsPageRange() As String
        Get
            Return ResourceManager.GetString("ExportOption_XlsPageRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XlsRawDataMode() As String
        Get
            Return ResourceManager.GetString("ExportOption_XlsRawDataMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XlsSheetName() As String
        Get
            Return ResourceManager.GetString("ExportOption_XlsSheetName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XlsShowGridLines() As String
        Get
            Return ResourceManager.GetString("ExportOption_XlsShowGridLines", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XlsUseNativeFormat() As String
        Get
            Return ResourceManager.GetString("ExportOption_XlsUseNativeFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XlsxExportMode() As String
        Get
            Return ResourceManager.GetString("ExportOption_XlsxExportMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XlsxExportMode_DifferentFiles() As String
        Get
            Return ResourceManager.GetString("ExportOption_XlsxExportMode_DifferentFiles", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XlsxExportMode_SingleFile() As String
        Get
            Return ResourceManager.GetString("ExportOption_XlsxExportMode_SingleFile", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XlsxExportMode_SingleFilePageByPage() As String
        Get
            Return ResourceManager.GetString("ExportOption_XlsxExportMode_SingleFilePageByPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XlsxPageRange() As String
        Get
            Return ResourceManager.GetString("ExportOption_XlsxPageRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XpsCompression() As String
        Get
            Return ResourceManager.GetString("ExportOption_XpsCompression", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XpsCompression_Fast() As String
        Get
            Return ResourceManager.GetString("ExportOption_XpsCompression_Fast", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XpsCompression_Maximum() As String
        Get
            Return ResourceManager.GetString("ExportOption_XpsCompression_Maximum", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XpsCompression_Normal() As String
        Get
            Return ResourceManager.GetString("ExportOption_XpsCompression_Normal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XpsCompression_NotCompressed() As String
        Get
            Return ResourceManager.GetString("ExportOption_XpsCompression_NotCompressed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XpsCompression_SuperFast() As String
        Get
            Return ResourceManager.GetString("ExportOption_XpsCompression_SuperFast", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XpsDocumentCategory() As String
        Get
            Return ResourceManager.GetString("ExportOption_XpsDocumentCategory", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XpsDocumentCreator() As String
        Get
            Return ResourceManager.GetString("ExportOption_XpsDocumentCreator", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XpsDocumentDescription() As String
        Get
            Return ResourceManager.GetString("ExportOption_XpsDocumentDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XpsDocumentKeywords() As String
        Get
            Return ResourceManager.GetString("ExportOption_XpsDocumentKeywords", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XpsDocumentSubject() As String
        Get
            Return ResourceManager.GetString("ExportOption_XpsDocumentSubject", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XpsDocumentTitle() As String
        Get
            Return ResourceManager.GetString("ExportOption_XpsDocumentTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XpsDocumentVersion() As String
        Get
            Return ResourceManager.GetString("ExportOption_XpsDocumentVersion", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOption_XpsPageRange() As String
        Get
            Return ResourceManager.GetString("ExportOption_XpsPageRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOptionsForm_CaptionCsv() As String
        Get
            Return ResourceManager.GetString("ExportOptionsForm_CaptionCsv", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOptionsForm_CaptionDocx() As String
        Get
            Return ResourceManager.GetString("ExportOptionsForm_CaptionDocx", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOptionsForm_CaptionHtml() As String
        Get
            Return ResourceManager.GetString("ExportOptionsForm_CaptionHtml", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOptionsForm_CaptionImage() As String
        Get
            Return ResourceManager.GetString("ExportOptionsForm_CaptionImage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOptionsForm_CaptionMht() As String
        Get
            Return ResourceManager.GetString("ExportOptionsForm_CaptionMht", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOptionsForm_CaptionNativeOptions() As String
        Get
            Return ResourceManager.GetString("ExportOptionsForm_CaptionNativeOptions", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOptionsForm_CaptionPdf() As String
        Get
            Return ResourceManager.GetString("ExportOptionsForm_CaptionPdf", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOptionsForm_CaptionRtf() As String
        Get
            Return ResourceManager.GetString("ExportOptionsForm_CaptionRtf", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOptionsForm_CaptionTxt() As String
        Get
            Return ResourceManager.GetString("ExportOptionsForm_CaptionTxt", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOptionsForm_CaptionXls() As String
        Get
            Return ResourceManager.GetString("ExportOptionsForm_CaptionXls", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOptionsForm_CaptionXlsx() As String
        Get
            Return ResourceManager.GetString("ExportOptionsForm_CaptionXlsx", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExportOptionsForm_CaptionXps() As String
        Get
            Return ResourceManager.GetString("ExportOptionsForm_CaptionXps", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FolderBrowseDlg_ExportDirectory() As String
        Get
            Return ResourceManager.GetString("FolderBrowseDlg_ExportDirectory", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ImageEditingFieldEditor_Alignment() As String
        Get
            Return ResourceManager.GetString("ImageEditingFieldEditor_Alignment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ImageEditingFieldEditor_BrushColor() As String
        Get
            Return ResourceManager.GetString("ImageEditingFieldEditor_BrushColor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ImageEditingFieldEditor_BrushOptions() As String
        Get
            Return ResourceManager.GetString("ImageEditingFieldEditor_BrushOptions", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ImageEditingFieldEditor_BrushSize() As String
        Get
            Return ResourceManager.GetString("ImageEditingFieldEditor_BrushSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ImageEditingFieldEditor_ChooseImage() As String
        Get
            Return ResourceManager.GetString("ImageEditingFieldEditor_ChooseImage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ImageEditingFieldEditor_Clear() As String
        Get
            Return ResourceManager.GetString("ImageEditingFieldEditor_Clear", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ImageEditingFieldEditor_LoadImage() As String
        Get
            Return ResourceManager.GetString("ImageEditingFieldEditor_LoadImage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ImageEditingFieldEditor_Reset() As String
        Get
            Return ResourceManager.GetString("ImageEditingFieldEditor_Reset", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ImageEditingFieldEditor_SizeMode() As String
        Get
            Return ResourceManager.GetString("ImageEditingFieldEditor_SizeMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ImageEditingFieldEditor_SizeModeAndAlignment() As String
        Get
            Return ResourceManager.GetString("ImageEditingFieldEditor_SizeModeAndAlignment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Margin_BottomMargin() As String
        Get
            Return ResourceManager.GetString("Margin_BottomMargin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Margin_Inch() As String
        Get
            Return ResourceManager.GetString("Margin_Inch", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Margin_LeftMargin() As String
        Get
            Return ResourceManager.GetString("Margin_LeftMargin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Margin_Millimeter() As String
        Get
            Return ResourceManager.GetString("Margin_Millimeter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Margin_Pixel() As String
        Get
            Return ResourceManager.GetString("Margin_Pixel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Margin_RightMargin() As String
        Get
            Return ResourceManager.GetString("Margin_RightMargin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Margin_TopMargin() As String
        Get
            Return ResourceManager.GetString("Margin_TopMargin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_BackgrColor() As String
        Get
            Return ResourceManager.GetString("MenuItem_BackgrColor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_Background() As String
        Get
            Return ResourceManager.GetString("MenuItem_Background", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_Copy() As String
        Get
            Return ResourceManager.GetString("MenuItem_Copy", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_CsvDocument() As String
        Get
            Return ResourceManager.GetString("MenuItem_CsvDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_DocxDocument() As String
        Get
            Return ResourceManager.GetString("MenuItem_DocxDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_Exit() As String
        Get
            Return ResourceManager.GetString("MenuItem_Exit", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_Export() As String
        Get
            Return ResourceManager.GetString("MenuItem_Export", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_File() As String
        Get
            Return ResourceManager.GetString("MenuItem_File", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_GraphicDocument() As String
        Get
            Return ResourceManager.GetString("MenuItem_GraphicDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_HtmDocument() As String
        Get
            Return ResourceManager.GetString("MenuItem_HtmDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_MhtDocument() As String
        Get
            Return ResourceManager.GetString("MenuItem_MhtDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_PageLayout() As String
        Get
            Return ResourceManager.GetString("MenuItem_PageLayout", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_PageSetup() As String
        Get
            Return ResourceManager.GetString("MenuItem_PageSetup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_PdfDocument() As String
        Get
            Return ResourceManager.GetString("MenuItem_PdfDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_Print() As String
        Get
            Return ResourceManager.GetString("MenuItem_Print", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_PrintDirect() As String
        Get
            Return ResourceManager.GetString("MenuItem_PrintDirect", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_PrintSelection() As String
        Get
            Return ResourceManager.GetString("MenuItem_PrintSelection", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_RtfDocument() As String
        Get
            Return ResourceManager.GetString("MenuItem_RtfDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_Send() As String
        Get
            Return ResourceManager.GetString("MenuItem_Send", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_TxtDocument() As String
        Get
            Return ResourceManager.GetString("MenuItem_TxtDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_View() As String
        Get
            Return ResourceManager.GetString("MenuItem_View", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_ViewContinuous() As String
        Get
            Return ResourceManager.GetString("MenuItem_ViewContinuous", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_ViewFacing() As String
        Get
            Return ResourceManager.GetString("MenuItem_ViewFacing", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_ViewStatusbar() As String
        Get
            Return ResourceManager.GetString("MenuItem_ViewStatusbar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_ViewToolbar() As String
        Get
            Return ResourceManager.GetString("MenuItem_ViewToolbar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_Watermark() As String
        Get
            Return ResourceManager.GetString("MenuItem_Watermark", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_XlsDocument() As String
        Get
            Return ResourceManager.GetString("MenuItem_XlsDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_XlsxDocument() As String
        Get
            Return ResourceManager.GetString("MenuItem_XlsxDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_ZoomPageWidth() As String
        Get
            Return ResourceManager.GetString("MenuItem_ZoomPageWidth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_ZoomTextWidth() As String
        Get
            Return ResourceManager.GetString("MenuItem_ZoomTextWidth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_ZoomTwoPages() As String
        Get
            Return ResourceManager.GetString("MenuItem_ZoomTwoPages", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuItem_ZoomWholePage() As String
        Get
            Return ResourceManager.GetString("MenuItem_ZoomWholePage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MPE_PagesLabel() As String
        Get
            Return ResourceManager.GetString("MPE_PagesLabel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MPForm_Lbl_Pages() As String
        Get
            Return ResourceManager.GetString("MPForm_Lbl_Pages", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_BigBitmapToCreate() As String
        Get
            Return ResourceManager.GetString("Msg_BigBitmapToCreate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_BigFileToCreate() As String
        Get
            Return ResourceManager.GetString("Msg_BigFileToCreate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_BigFileToCreateJPEG() As String
        Get
            Return ResourceManager.GetString("Msg_BigFileToCreateJPEG", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotAccessFile() As String
        Get
            Return ResourceManager.GetString("Msg_CannotAccessFile", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotExportToDocx() As String
        Get
            Return ResourceManager.GetString("Msg_CannotExportToDocx", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotFindFile() As String
        Get
            Return ResourceManager.GetString("Msg_CannotFindFile", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CannotLoadDocument() As String
        Get
            Return ResourceManager.GetString("Msg_CannotLoadDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CantFitBarcodeToControlBounds() As String
        Get
            Return ResourceManager.GetString("Msg_CantFitBarcodeToControlBounds", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_Caption() As String
        Get
            Return ResourceManager.GetString("Msg_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CreatingDocument() As String
        Get
            Return ResourceManager.GetString("Msg_CreatingDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_CustomDrawWarning() As String
        Get
            Return ResourceManager.GetString("Msg_CustomDrawWarning", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_EmptyDocument() As String
        Get
            Return ResourceManager.GetString("Msg_EmptyDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_EmptyUsefulPageSizeError() As String
        Get
            Return ResourceManager.GetString("Msg_EmptyUsefulPageSizeError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_EnteredDataDoNotMatchParameterType() As String
        Get
            Return ResourceManager.GetString("Msg_EnteredDataDoNotMatchParameterType", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ErrorTitle() As String
        Get
            Return ResourceManager.GetString("Msg_ErrorTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ExportingDocument() As String
        Get
            Return ResourceManager.GetString("Msg_ExportingDocument", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_FileAlreadyExists() As String
        Get
            Return ResourceManager.GetString("Msg_FileAlreadyExists", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_FileDoesNotContainValidXml() As String
        Get
            Return ResourceManager.GetString("Msg_FileDoesNotContainValidXml", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_FileDoesNotHavePrnxExtension() As String
        Get
            Return ResourceManager.GetString("Msg_FileDoesNotHavePrnxExtension", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_FileDoesNotHavePrnxExtention() As String
        Get
            Return ResourceManager.GetString("Msg_FileDoesNotHavePrnxExtention", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_FileDosntContainValidXml() As String
        Get
            Return ResourceManager.GetString("Msg_FileDosntContainValidXml", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_FileDosntHavePrnxExtention() As String
        Get
            Return ResourceManager.GetString("Msg_FileDosntHavePrnxExtention", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_FileReadOnly() As String
        Get
            Return ResourceManager.GetString("Msg_FileReadOnly", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_FontInvalidNumber() As String
        Get
            Return ResourceManager.GetString("Msg_FontInvalidNumber", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_GoToNonExistentPage() As String
        Get
            Return ResourceManager.GetString("Msg_GoToNonExistentPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_IgnoredSvgElements() As String
        Get
            Return ResourceManager.GetString("Msg_IgnoredSvgElements", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ImageLoadError() As String
        Get
            Return ResourceManager.GetString("Msg_ImageLoadError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_IncompatibleBarcodeSettings() As String
        Get
            Return ResourceManager.GetString("Msg_IncompatibleBarcodeSettings", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_IncompatibleLogoQRCodeSettings() As String
        Get
            Return ResourceManager.GetString("Msg_IncompatibleLogoQRCodeSettings", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_IncorrectPageRange() As String
        Get
            Return ResourceManager.GetString("Msg_IncorrectPageRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_IncorrectZoomFactor() As String
        Get
            Return ResourceManager.GetString("Msg_IncorrectZoomFactor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidatePath() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidatePath", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidBarcodeData() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidBarcodeData", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidBarcodeText() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidBarcodeText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidBarcodeTextFormat() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidBarcodeTextFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvalidMeasurement() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidMeasurement", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_InvPropName() As String
        Get
            Return ResourceManager.GetString("Msg_InvPropName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_NeedPrinter() As String
        Get
            Return ResourceManager.GetString("Msg_NeedPrinter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_NoDifferentFilesInStream() As String
        Get
            Return ResourceManager.GetString("Msg_NoDifferentFilesInStream", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_NoParameters() As String
        Get
            Return ResourceManager.GetString("Msg_NoParameters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_NotSupportedFont() As String
        Get
            Return ResourceManager.GetString("Msg_NotSupportedFont", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_NotSupportedFontException() As String
        Get
            Return ResourceManager.GetString("Msg_NotSupportedFontException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_OpenFileQuestion() As String
        Get
            Return ResourceManager.GetString("Msg_OpenFileQuestion", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_OpenFileQuestionCaption() As String
        Get
            Return ResourceManager.GetString("Msg_OpenFileQuestionCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_PageMarginsWarning() As String
        Get
            Return ResourceManager.GetString("Msg_PageMarginsWarning", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_PathTooLong() As String
        Get
            Return ResourceManager.GetString("Msg_PathTooLong", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_PdfLoadError() As String
        Get
            Return ResourceManager.GetString("Msg_PdfLoadError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_Progress_Creating() As String
        Get
            Return ResourceManager.GetString("Msg_Progress_Creating", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_Progress_Exporting() As String
        Get
            Return ResourceManager.GetString("Msg_Progress_Exporting", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_Progress_Printing() As String
        Get
            Return ResourceManager.GetString("Msg_Progress_Printing", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_Search_Caption() As String
        Get
            Return ResourceManager.GetString("Msg_Search_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_SearchDialogFinishedSearching() As String
        Get
            Return ResourceManager.GetString("Msg_SearchDialogFinishedSearching", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_SearchDialogReady() As String
        Get
            Return ResourceManager.GetString("Msg_SearchDialogReady", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_SearchDialogTotalFound() As String
        Get
            Return ResourceManager.GetString("Msg_SearchDialogTotalFound", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_SeparatorCannotBeEmptyString() As String
        Get
            Return ResourceManager.GetString("Msg_SeparatorCannotBeEmptyString", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_UnavailableNetPrinter() As String
        Get
            Return ResourceManager.GetString("Msg_UnavailableNetPrinter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_WaitingForParameterValues() As String
        Get
            Return ResourceManager.GetString("Msg_WaitingForParameterValues", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_WrongPageSettings() As String
        Get
            Return ResourceManager.GetString("Msg_WrongPageSettings", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_WrongPrinter() As String
        Get
            Return ResourceManager.GetString("Msg_WrongPrinter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_WrongPrinting() As String
        Get
            Return ResourceManager.GetString("Msg_WrongPrinting", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_XlsMoreThanMaxColumns() As String
        Get
            Return ResourceManager.GetString("Msg_XlsMoreThanMaxColumns", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_XlsMoreThanMaxRows() As String
        Get
            Return ResourceManager.GetString("Msg_XlsMoreThanMaxRows", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_XlsxMoreThanMaxColumns() As String
        Get
            Return ResourceManager.GetString("Msg_XlsxMoreThanMaxColumns", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_XlsxMoreThanMaxRows() As String
        Get
            Return ResourceManager.GetString("Msg_XlsxMoreThanMaxRows", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property NetworkPrinterFormat() As String
        Get
            Return ResourceManager.GetString("NetworkPrinterFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property NoneString() As String
        Get
            Return ResourceManager.GetString("NoneString", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property OpenFileDialog_Filter() As String
        Get
            Return ResourceManager.GetString("OpenFileDialog_Filter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property OpenFileDialog_Title() As String
        Get
            Return ResourceManager.GetString("OpenFileDialog_Title", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Page_Scroll() As String
        Get
            Return ResourceManager.GetString("Page_Scroll", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PageInfo_PageDate() As String
        Get
            Return ResourceManager.GetString("PageInfo_PageDate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PageInfo_PageNumber() As String
        Get
            Return ResourceManager.GetString("PageInfo_PageNumber", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PageInfo_PageNumberOfTotal() As String
        Get
            Return ResourceManager.GetString("PageInfo_PageNumberOfTotal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PageInfo_PageTime() As String
        Get
            Return ResourceManager.GetString("PageInfo_PageTime", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PageInfo_PageTotal() As String
        Get
            Return ResourceManager.GetString("PageInfo_PageTotal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PageInfo_PageUserName() As String
        Get
            Return ResourceManager.GetString("PageInfo_PageUserName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ParameterLookUpSettingsNoLookUp() As String
        Get
            Return ResourceManager.GetString("ParameterLookUpSettingsNoLookUp", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ParameterRangeSettingsNoRange() As String
        Get
            Return ResourceManager.GetString("ParameterRangeSettingsNoRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ParametersRequest_AllMultiValuesFormat() As String
        Get
            Return ResourceManager.GetString("ParametersRequest_AllMultiValuesFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ParametersRequest_Caption() As String
        Get
            Return ResourceManager.GetString("ParametersRequest_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ParametersRequest_NullValuePrompt() As String
        Get
            Return ResourceManager.GetString("ParametersRequest_NullValuePrompt", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ParametersRequest_Reset() As String
        Get
            Return ResourceManager.GetString("ParametersRequest_Reset", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ParametersRequest_SelectedMultiValuesFormat() As String
        Get
            Return ResourceManager.GetString("ParametersRequest_SelectedMultiValuesFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ParametersRequest_Submit() As String
        Get
            Return ResourceManager.GetString("ParametersRequest_Submit", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PCE_AlignBottoms_ToolTip() As String
        Get
            Return ResourceManager.GetString("PCE_AlignBottoms_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PCE_AlignMiddles_ToolTip() As String
        Get
            Return ResourceManager.GetString("PCE_AlignMiddles_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PCE_AlignTops_ToolTip() As String
        Get
            Return ResourceManager.GetString("PCE_AlignTops_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PCE_DatePrinted_ToolTip() As String
        Get
            Return ResourceManager.GetString("PCE_DatePrinted_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PCE_FontButton() As String
        Get
            Return ResourceManager.GetString("PCE_FontButton", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PCE_FooterLabel() As String
        Get
            Return ResourceManager.GetString("PCE_FooterLabel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PCE_HeaderLabel() As String
        Get
            Return ResourceManager.GetString("PCE_HeaderLabel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PCE_Image_ToolTip() As String
        Get
            Return ResourceManager.GetString("PCE_Image_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PCE_PageContentEditor_Caption() As String
        Get
            Return ResourceManager.GetString("PCE_PageContentEditor_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PCE_PageNumber_ToolTip() As String
        Get
            Return ResourceManager.GetString("PCE_PageNumber_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PCE_PageOfPages_ToolTip() As String
        Get
            Return ResourceManager.GetString("PCE_PageOfPages_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PCE_TimePrinted_ToolTip() As String
        Get
            Return ResourceManager.GetString("PCE_TimePrinted_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PCE_UserName_ToolTip() As String
        Get
            Return ResourceManager.GetString("PCE_UserName_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PPF_Preview_Caption() As String
        Get
            Return ResourceManager.GetString("PPF_Preview_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PreviewForm_Caption() As String
        Get
            Return ResourceManager.GetString("PreviewForm_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDialog_Duplex_Horizontal() As String
        Get
            Return ResourceManager.GetString("PrintDialog_Duplex_Horizontal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDialog_Duplex_Simplex() As String
        Get
            Return ResourceManager.GetString("PrintDialog_Duplex_Simplex", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrintDialog_Duplex_Vertical() As String
        Get
            Return ResourceManager.GetString("PrintDialog_Duplex_Vertical", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_Busy() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_Busy", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_DoorOpen() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_DoorOpen", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_DriverUpdateNeeded() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_DriverUpdateNeeded", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_Error() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_Error", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_Initializing() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_Initializing", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_IOActive() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_IOActive", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_ManualFeed() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_ManualFeed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_NotAvailable() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_NotAvailable", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_NoToner() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_NoToner", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_Offline() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_Offline", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_OutOfMemory() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_OutOfMemory", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_OutputBinFull() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_OutputBinFull", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_PagePunt() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_PagePunt", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_PaperJam() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_PaperJam", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_PaperOut() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_PaperOut", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_PaperProblem() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_PaperProblem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_Paused() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_Paused", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_PendingDeletion() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_PendingDeletion", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_PowerSave() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_PowerSave", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_Printing() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_Printing", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_Processing() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_Processing", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_Ready() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_Ready", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_ServerOffline() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_ServerOffline", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_ServerUnknown() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_ServerUnknown", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_TonerLow() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_TonerLow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_UserIntervention() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_UserIntervention", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_Waiting() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_Waiting", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PrinterStatus_WarmingUp() As String
        Get
            Return ResourceManager.GetString("PrinterStatus_WarmingUp", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ClosePreview_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ClosePreview_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ClosePreview_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ClosePreview_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ClosePreview_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ClosePreview_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Customize_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Customize_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Customize_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Customize_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Customize_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Customize_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_DocumentMap_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_DocumentMap_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_DocumentMap_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_DocumentMap_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_DocumentMap_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_DocumentMap_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_EditPageHF_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_EditPageHF_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_EditPageHF_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_EditPageHF_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_EditPageHF_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_EditPageHF_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportCsv_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportCsv_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportCsv_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportCsv_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportCsv_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportCsv_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportCsv_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportCsv_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportDocx_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportDocx_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportDocx_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportDocx_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportDocx_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportDocx_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportDocx_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportDocx_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportFile_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportFile_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportFile_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportFile_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportFile_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportFile_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportGraphic_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportGraphic_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportGraphic_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportGraphic_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportGraphic_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportGraphic_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportGraphic_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportGraphic_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportHtm_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportHtm_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportHtm_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportHtm_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportHtm_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportHtm_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportHtm_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportHtm_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportMht_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportMht_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportMht_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportMht_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportMht_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportMht_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportMht_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportMht_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportPdf_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportPdf_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportPdf_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportPdf_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportPdf_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportPdf_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportPdf_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportPdf_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportRtf_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportRtf_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportRtf_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportRtf_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportRtf_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportRtf_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportRtf_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportRtf_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportTxt_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportTxt_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportTxt_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportTxt_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportTxt_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportTxt_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportTxt_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportTxt_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportXls_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportXls_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportXls_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportXls_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportXls_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportXls_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportXls_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportXls_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportXlsx_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportXlsx_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportXlsx_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportXlsx_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportXlsx_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportXlsx_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportXlsx_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportXlsx_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportXps_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportXps_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ExportXps_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ExportXps_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_FillBackground_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_FillBackground_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_FillBackground_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_FillBackground_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_FillBackground_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_FillBackground_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Find_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Find_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Find_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Find_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Find_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Find_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_GalleryItem_PageMargins_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_GalleryItem_PageMargins_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_GalleryItem_PageMarginsModerate_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_GalleryItem_PageMarginsModerate_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_GalleryItem_PageMarginsModerate_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_GalleryItem_PageMarginsModerate_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_GalleryItem_PageMarginsNarrow_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_GalleryItem_PageMarginsNarrow_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_GalleryItem_PageMarginsNarrow_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_GalleryItem_PageMarginsNarrow_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_GalleryItem_PageMarginsNormal_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_GalleryItem_PageMarginsNormal_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_GalleryItem_PageMarginsNormal_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_GalleryItem_PageMarginsNormal_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_GalleryItem_PageMarginsWide_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_GalleryItem_PageMarginsWide_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_GalleryItem_PageMarginsWide_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_GalleryItem_PageMarginsWide_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_GalleryItem_PageOrientationLandscape_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_GalleryItem_PageOrientationLandscape_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_GalleryItem_PageOrientationLandscape_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_GalleryItem_PageOrientationLandscape_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_GalleryItem_PageOrientationPortrait_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_GalleryItem_PageOrientationPortrait_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_GalleryItem_PageOrientationPortrait_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_GalleryItem_PageOrientationPortrait_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_GalleryItem_PaperSize_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_GalleryItem_PaperSize_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_HandTool_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_HandTool_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_HandTool_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_HandTool_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_HandTool_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_HandTool_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_HighlightEditingFields_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_HighlightEditingFields_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_HighlightEditingFields_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_HighlightEditingFields_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_HighlightEditingFields_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_HighlightEditingFields_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Magnifier_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Magnifier_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Magnifier_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Magnifier_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Magnifier_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Magnifier_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_MultiplePages_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_MultiplePages_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_MultiplePages_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_MultiplePages_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_MultiplePages_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_MultiplePages_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Open_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Open_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Open_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Open_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Open_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Open_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PageGroup_Background() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PageGroup_Background", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PageGroup_Close() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PageGroup_Close", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PageGroup_Document() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PageGroup_Document", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PageGroup_Export() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PageGroup_Export", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PageGroup_Navigation() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PageGroup_Navigation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PageGroup_PageSetup() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PageGroup_PageSetup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PageGroup_PageSetup_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PageGroup_PageSetup_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PageGroup_PageSetup_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PageGroup_PageSetup_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PageGroup_Print() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PageGroup_Print", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PageGroup_Zoom() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PageGroup_Zoom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PageMargins_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PageMargins_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PageMargins_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PageMargins_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PageMargins_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PageMargins_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PageOrientation_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PageOrientation_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PageOrientation_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PageOrientation_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PageOrientation_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PageOrientation_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PageSetup_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PageSetup_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PageSetup_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PageSetup_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PageSetup_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PageSetup_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PageText() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PageText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PaperSize_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PaperSize_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PaperSize_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PaperSize_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PaperSize_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PaperSize_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Parameters_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Parameters_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Parameters_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Parameters_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Parameters_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Parameters_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Pointer_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Pointer_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Pointer_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Pointer_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Pointer_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Pointer_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Print_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Print_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Print_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Print_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Print_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Print_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PrintDirect_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PrintDirect_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PrintDirect_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PrintDirect_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_PrintDirect_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_PrintDirect_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Save_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Save_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Save_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Save_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Save_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Save_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Scale_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Scale_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Scale_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Scale_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Scale_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Scale_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendCsv_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendCsv_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendCsv_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendCsv_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendCsv_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendCsv_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendCsv_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendCsv_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendDocx_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendDocx_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendDocx_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendDocx_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendDocx_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendDocx_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendDocx_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendDocx_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendFile_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendFile_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendFile_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendFile_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendFile_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendFile_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendGraphic_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendGraphic_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendGraphic_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendGraphic_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendGraphic_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendGraphic_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendGraphic_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendGraphic_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendMht_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendMht_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendMht_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendMht_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendMht_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendMht_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendMht_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendMht_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendPdf_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendPdf_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendPdf_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendPdf_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendPdf_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendPdf_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendPdf_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendPdf_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendRtf_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendRtf_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendRtf_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendRtf_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendRtf_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendRtf_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendRtf_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendRtf_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendTxt_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendTxt_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendTxt_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendTxt_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendTxt_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendTxt_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendTxt_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendTxt_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendXls_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendXls_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendXls_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendXls_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendXls_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendXls_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendXls_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendXls_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendXlsx_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendXlsx_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendXlsx_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendXlsx_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendXlsx_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendXlsx_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendXlsx_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendXlsx_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendXps_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendXps_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_SendXps_Description() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_SendXps_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ShowFirstPage_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ShowFirstPage_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ShowFirstPage_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ShowFirstPage_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ShowFirstPage_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ShowFirstPage_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ShowLastPage_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ShowLastPage_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ShowLastPage_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ShowLastPage_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ShowLastPage_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ShowLastPage_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ShowNextPage_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ShowNextPage_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ShowNextPage_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ShowNextPage_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ShowNextPage_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ShowNextPage_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ShowPrevPage_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ShowPrevPage_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ShowPrevPage_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ShowPrevPage_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ShowPrevPage_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ShowPrevPage_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Thumbnails_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Thumbnails_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Thumbnails_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Thumbnails_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Thumbnails_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Thumbnails_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Watermark_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Watermark_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Watermark_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Watermark_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Watermark_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Watermark_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Zoom_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Zoom_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Zoom_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Zoom_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_Zoom_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_Zoom_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ZoomExact_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ZoomExact_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ZoomIn_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ZoomIn_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ZoomIn_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ZoomIn_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ZoomIn_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ZoomIn_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ZoomOut_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ZoomOut_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ZoomOut_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ZoomOut_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonPreview_ZoomOut_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonPreview_ZoomOut_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveDlg_FilterBmp() As String
        Get
            Return ResourceManager.GetString("SaveDlg_FilterBmp", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveDlg_FilterCsv() As String
        Get
            Return ResourceManager.GetString("SaveDlg_FilterCsv", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveDlg_FilterDocx() As String
        Get
            Return ResourceManager.GetString("SaveDlg_FilterDocx", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveDlg_FilterEmf() As String
        Get
            Return ResourceManager.GetString("SaveDlg_FilterEmf", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveDlg_FilterGif() As String
        Get
            Return ResourceManager.GetString("SaveDlg_FilterGif", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveDlg_FilterHtm() As String
        Get
            Return ResourceManager.GetString("SaveDlg_FilterHtm", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveDlg_FilterJpeg() As String
        Get
            Return ResourceManager.GetString("SaveDlg_FilterJpeg", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveDlg_FilterMht() As String
        Get
            Return ResourceManager.GetString("SaveDlg_FilterMht", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveDlg_FilterNativeFormat() As String
        Get
            Return ResourceManager.GetString("SaveDlg_FilterNativeFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveDlg_FilterPdf() As String
        Get
            Return ResourceManager.GetString("SaveDlg_FilterPdf", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveDlg_FilterPng() As String
        Get
            Return ResourceManager.GetString("SaveDlg_FilterPng", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveDlg_FilterRtf() As String
        Get
            Return ResourceManager.GetString("SaveDlg_FilterRtf", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveDlg_FilterTiff() As String
        Get
            Return ResourceManager.GetString("SaveDlg_FilterTiff", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveDlg_FilterTxt() As String
        Get
            Return ResourceManager.GetString("SaveDlg_FilterTxt", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveDlg_FilterWmf() As String
        Get
            Return ResourceManager.GetString("SaveDlg_FilterWmf", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveDlg_FilterXls() As String
        Get
            Return ResourceManager.GetString("SaveDlg_FilterXls", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveDlg_FilterXlsx() As String
        Get
            Return ResourceManager.GetString("SaveDlg_FilterXlsx", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveDlg_FilterXps() As String
        Get
            Return ResourceManager.GetString("SaveDlg_FilterXps", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveDlg_Title() As String
        Get
            Return ResourceManager.GetString("SaveDlg_Title", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SB_CurrentPageNo() As String
        Get
            Return ResourceManager.GetString("SB_CurrentPageNo", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SB_PageInfo() As String
        Get
            Return ResourceManager.GetString("SB_PageInfo", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SB_PageInfo_OF() As String
        Get
            Return ResourceManager.GetString("SB_PageInfo_OF", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SB_PageNone() As String
        Get
            Return ResourceManager.GetString("SB_PageNone", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SB_PageOfPages() As String
        Get
            Return ResourceManager.GetString("SB_PageOfPages", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SB_PageOfPagesHint() As String
        Get
            Return ResourceManager.GetString("SB_PageOfPagesHint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SB_TotalPageNo() As String
        Get
            Return ResourceManager.GetString("SB_TotalPageNo", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SB_TTip_Stop() As String
        Get
            Return ResourceManager.GetString("SB_TTip_Stop", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SB_ZoomFactor() As String
        Get
            Return ResourceManager.GetString("SB_ZoomFactor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ScalePopup_AdjustTo() As String
        Get
            Return ResourceManager.GetString("ScalePopup_AdjustTo", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ScalePopup_FitTo() As String
        Get
            Return ResourceManager.GetString("ScalePopup_FitTo", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ScalePopup_GroupText() As String
        Get
            Return ResourceManager.GetString("ScalePopup_GroupText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ScalePopup_NormalSize() As String
        Get
            Return ResourceManager.GetString("ScalePopup_NormalSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ScalePopup_PagesWide() As String
        Get
            Return ResourceManager.GetString("ScalePopup_PagesWide", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ScrollingInfo_Page() As String
        Get
            Return ResourceManager.GetString("ScrollingInfo_Page", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_Arrow() As String
        Get
            Return ResourceManager.GetString("Shapes_Arrow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_BackslantLine() As String
        Get
            Return ResourceManager.GetString("Shapes_BackslantLine", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_BottomArrow() As String
        Get
            Return ResourceManager.GetString("Shapes_BottomArrow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_Brace() As String
        Get
            Return ResourceManager.GetString("Shapes_Brace", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_Bracket() As String
        Get
            Return ResourceManager.GetString("Shapes_Bracket", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_Cross() As String
        Get
            Return ResourceManager.GetString("Shapes_Cross", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_EightPointStar() As String
        Get
            Return ResourceManager.GetString("Shapes_EightPointStar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_Ellipse() As String
        Get
            Return ResourceManager.GetString("Shapes_Ellipse", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_FivePointStar() As String
        Get
            Return ResourceManager.GetString("Shapes_FivePointStar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_FourPointStar() As String
        Get
            Return ResourceManager.GetString("Shapes_FourPointStar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_Hexagon() As String
        Get
            Return ResourceManager.GetString("Shapes_Hexagon", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_HorizontalLine() As String
        Get
            Return ResourceManager.GetString("Shapes_HorizontalLine", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_LeftArrow() As String
        Get
            Return ResourceManager.GetString("Shapes_LeftArrow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_Line() As String
        Get
            Return ResourceManager.GetString("Shapes_Line", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_Octagon() As String
        Get
            Return ResourceManager.GetString("Shapes_Octagon", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_Pentagon() As String
        Get
            Return ResourceManager.GetString("Shapes_Pentagon", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_Polygon() As String
        Get
            Return ResourceManager.GetString("Shapes_Polygon", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_Rectangle() As String
        Get
            Return ResourceManager.GetString("Shapes_Rectangle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_RightArrow() As String
        Get
            Return ResourceManager.GetString("Shapes_RightArrow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_SixPointStar() As String
        Get
            Return ResourceManager.GetString("Shapes_SixPointStar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_SlantLine() As String
        Get
            Return ResourceManager.GetString("Shapes_SlantLine", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_Square() As String
        Get
            Return ResourceManager.GetString("Shapes_Square", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_Star() As String
        Get
            Return ResourceManager.GetString("Shapes_Star", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_ThreePointStar() As String
        Get
            Return ResourceManager.GetString("Shapes_ThreePointStar", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_TopArrow() As String
        Get
            Return ResourceManager.GetString("Shapes_TopArrow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_Triangle() As String
        Get
            Return ResourceManager.GetString("Shapes_Triangle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Shapes_VerticalLine() As String
        Get
            Return ResourceManager.GetString("Shapes_VerticalLine", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SignatureCaptions_CertificateName() As String
        Get
            Return ResourceManager.GetString("SignatureCaptions_CertificateName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SignatureCaptions_Date() As String
        Get
            Return ResourceManager.GetString("SignatureCaptions_Date", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SignatureCaptions_DistinguishedName() As String
        Get
            Return ResourceManager.GetString("SignatureCaptions_DistinguishedName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SignatureCaptions_Location() As String
        Get
            Return ResourceManager.GetString("SignatureCaptions_Location", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SignatureCaptions_Reason() As String
        Get
            Return ResourceManager.GetString("SignatureCaptions_Reason", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SignatureFillerText_CertificateName() As String
        Get
            Return ResourceManager.GetString("SignatureFillerText_CertificateName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SignatureFillerText_DistinguishedName() As String
        Get
            Return ResourceManager.GetString("SignatureFillerText_DistinguishedName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SignatureFillerText_Location() As String
        Get
            Return ResourceManager.GetString("SignatureFillerText_Location", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SignatureFillerText_Reason() As String
        Get
            Return ResourceManager.GetString("SignatureFillerText_Reason", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SignatureUnsignedCaption() As String
        Get
            Return ResourceManager.GetString("SignatureUnsignedCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_BackGroundBtn_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_BackGroundBtn_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_ClosePreviewBtn_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_ClosePreviewBtn_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_CustomizeBtn_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_CustomizeBtn_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_DocMap_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_DocMap_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_EditPageHFBtn_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_EditPageHFBtn_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_ExportBtn_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_ExportBtn_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_FirstPageBtn_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_FirstPageBtn_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_HandToolBtn_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_HandToolBtn_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_LastPageBtn_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_LastPageBtn_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_MagnifierBtn_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_MagnifierBtn_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_MultiplePagesBtn_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_MultiplePagesBtn_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_NextPageBtn_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_NextPageBtn_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_PageSetupBtn_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_PageSetupBtn_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_PreviousPageBtn_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_PreviousPageBtn_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_PrintBtn_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_PrintBtn_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_PrintDirectBtn_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_PrintDirectBtn_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_SearchBtn_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_SearchBtn_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_SendBtn_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_SendBtn_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_Backgr() As String
        Get
            Return ResourceManager.GetString("TB_TTip_Backgr", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_Close() As String
        Get
            Return ResourceManager.GetString("TB_TTip_Close", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_Customize() As String
        Get
            Return ResourceManager.GetString("TB_TTip_Customize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_EditPageHF() As String
        Get
            Return ResourceManager.GetString("TB_TTip_EditPageHF", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_Export() As String
        Get
            Return ResourceManager.GetString("TB_TTip_Export", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_FirstPage() As String
        Get
            Return ResourceManager.GetString("TB_TTip_FirstPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_HandTool() As String
        Get
            Return ResourceManager.GetString("TB_TTip_HandTool", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_HighlightEditingFields() As String
        Get
            Return ResourceManager.GetString("TB_TTip_HighlightEditingFields", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_LastPage() As String
        Get
            Return ResourceManager.GetString("TB_TTip_LastPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_Magnifier() As String
        Get
            Return ResourceManager.GetString("TB_TTip_Magnifier", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_Map() As String
        Get
            Return ResourceManager.GetString("TB_TTip_Map", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_MultiplePages() As String
        Get
            Return ResourceManager.GetString("TB_TTip_MultiplePages", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_NextPage() As String
        Get
            Return ResourceManager.GetString("TB_TTip_NextPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_Open() As String
        Get
            Return ResourceManager.GetString("TB_TTip_Open", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_PageSetup() As String
        Get
            Return ResourceManager.GetString("TB_TTip_PageSetup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_Parameters() As String
        Get
            Return ResourceManager.GetString("TB_TTip_Parameters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_PreviousPage() As String
        Get
            Return ResourceManager.GetString("TB_TTip_PreviousPage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_Print() As String
        Get
            Return ResourceManager.GetString("TB_TTip_Print", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_PrintDirect() As String
        Get
            Return ResourceManager.GetString("TB_TTip_PrintDirect", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_Save() As String
        Get
            Return ResourceManager.GetString("TB_TTip_Save", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_Scale() As String
        Get
            Return ResourceManager.GetString("TB_TTip_Scale", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_Search() As String
        Get
            Return ResourceManager.GetString("TB_TTip_Search", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_Send() As String
        Get
            Return ResourceManager.GetString("TB_TTip_Send", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_Thumbnails() As String
        Get
            Return ResourceManager.GetString("TB_TTip_Thumbnails", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_Watermark() As String
        Get
            Return ResourceManager.GetString("TB_TTip_Watermark", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_Zoom() As String
        Get
            Return ResourceManager.GetString("TB_TTip_Zoom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_ZoomIn() As String
        Get
            Return ResourceManager.GetString("TB_TTip_ZoomIn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_TTip_ZoomOut() As String
        Get
            Return ResourceManager.GetString("TB_TTip_ZoomOut", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_Watermark_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_Watermark_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_ZoomBtn_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_ZoomBtn_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_ZoomInBtn_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_ZoomInBtn_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TB_ZoomOutBtn_ToolTip() As String
        Get
            Return ResourceManager.GetString("TB_ZoomOutBtn_ToolTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WaitForm_Caption() As String
        Get
            Return ResourceManager.GetString("WaitForm_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WatermarkTypePicture() As String
        Get
            Return ResourceManager.GetString("WatermarkTypePicture", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WatermarkTypeText() As String
        Get
            Return ResourceManager.GetString("WatermarkTypeText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_Direction_BackwardDiagonal() As String
        Get
            Return ResourceManager.GetString("WMForm_Direction_BackwardDiagonal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_Direction_ForwardDiagonal() As String
        Get
            Return ResourceManager.GetString("WMForm_Direction_ForwardDiagonal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_Direction_Horizontal() As String
        Get
            Return ResourceManager.GetString("WMForm_Direction_Horizontal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_Direction_Vertical() As String
        Get
            Return ResourceManager.GetString("WMForm_Direction_Vertical", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_HorzAlign_Center() As String
        Get
            Return ResourceManager.GetString("WMForm_HorzAlign_Center", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_HorzAlign_Left() As String
        Get
            Return ResourceManager.GetString("WMForm_HorzAlign_Left", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_HorzAlign_Right() As String
        Get
            Return ResourceManager.GetString("WMForm_HorzAlign_Right", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_ImageClip() As String
        Get
            Return ResourceManager.GetString("WMForm_ImageClip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_ImageStretch() As String
        Get
            Return ResourceManager.GetString("WMForm_ImageStretch", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_ImageZoom() As String
        Get
            Return ResourceManager.GetString("WMForm_ImageZoom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_PageRangeRgrItem_All() As String
        Get
            Return ResourceManager.GetString("WMForm_PageRangeRgrItem_All", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_PageRangeRgrItem_Pages() As String
        Get
            Return ResourceManager.GetString("WMForm_PageRangeRgrItem_Pages", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_PictureDlg_Title() As String
        Get
            Return ResourceManager.GetString("WMForm_PictureDlg_Title", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_VertAlign_Bottom() As String
        Get
            Return ResourceManager.GetString("WMForm_VertAlign_Bottom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_VertAlign_Middle() As String
        Get
            Return ResourceManager.GetString("WMForm_VertAlign_Middle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_VertAlign_Top() As String
        Get
            Return ResourceManager.GetString("WMForm_VertAlign_Top", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_Watermark_Asap() As String
        Get
            Return ResourceManager.GetString("WMForm_Watermark_Asap", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_Watermark_Confidential() As String
        Get
            Return ResourceManager.GetString("WMForm_Watermark_Confidential", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_Watermark_Copy() As String
        Get
            Return ResourceManager.GetString("WMForm_Watermark_Copy", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_Watermark_DoNotCopy() As String
        Get
            Return ResourceManager.GetString("WMForm_Watermark_DoNotCopy", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_Watermark_Draft() As String
        Get
            Return ResourceManager.GetString("WMForm_Watermark_Draft", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_Watermark_Evaluation() As String
        Get
            Return ResourceManager.GetString("WMForm_Watermark_Evaluation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_Watermark_Original() As String
        Get
            Return ResourceManager.GetString("WMForm_Watermark_Original", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_Watermark_Personal() As String
        Get
            Return ResourceManager.GetString("WMForm_Watermark_Personal", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_Watermark_Sample() As String
        Get
            Return ResourceManager.GetString("WMForm_Watermark_Sample", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_Watermark_TopSecret() As String
        Get
            Return ResourceManager.GetString("WMForm_Watermark_TopSecret", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_Watermark_Urgent() As String
        Get
            Return ResourceManager.GetString("WMForm_Watermark_Urgent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_ZOrderRgrItem_Behind() As String
        Get
            Return ResourceManager.GetString("WMForm_ZOrderRgrItem_Behind", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WMForm_ZOrderRgrItem_InFront() As String
        Get
            Return ResourceManager.GetString("WMForm_ZOrderRgrItem_InFront", resourceCulture)
        End Get
    End Property
End Class
