Option Strict Off
Option Explicit On

Imports System


'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class SnapExtensions
    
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
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.SnapExtensions", GetType(SnapExtensions).Assembly)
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
    
    Public Shared ReadOnly Property ActionList_Binding() As String
        Get
            Return ResourceManager.GetString("ActionList_Binding", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ActionList_Checked() As String
        Get
            Return ResourceManager.GetString("ActionList_Checked", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ActionList_ContentType() As String
        Get
            Return ResourceManager.GetString("ActionList_ContentType", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ActionList_EmptyFieldDataAlias() As String
        Get
            Return ResourceManager.GetString("ActionList_EmptyFieldDataAlias", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ActionList_EnableEmptyFieldDataAlias() As String
        Get
            Return ResourceManager.GetString("ActionList_EnableEmptyFieldDataAlias", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ActionList_FormatString() As String
        Get
            Return ResourceManager.GetString("ActionList_FormatString", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ActionList_ScreenTip() As String
        Get
            Return ResourceManager.GetString("ActionList_ScreenTip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ActionList_Summary() As String
        Get
            Return ResourceManager.GetString("ActionList_Summary", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ActionList_TargetFrame() As String
        Get
            Return ResourceManager.GetString("ActionList_TargetFrame", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ActionList_Text() As String
        Get
            Return ResourceManager.GetString("ActionList_Text", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AddDataSource() As String
        Get
            Return ResourceManager.GetString("AddDataSource", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AddQuery() As String
        Get
            Return ResourceManager.GetString("AddQuery", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BarCodeSmartTagItem_Alignment() As String
        Get
            Return ResourceManager.GetString("BarCodeSmartTagItem_Alignment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BarCodeSmartTagItem_AutoModule() As String
        Get
            Return ResourceManager.GetString("BarCodeSmartTagItem_AutoModule", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BarCodeSmartTagItem_Data() As String
        Get
            Return ResourceManager.GetString("BarCodeSmartTagItem_Data", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BarCodeSmartTagItem_Module() As String
        Get
            Return ResourceManager.GetString("BarCodeSmartTagItem_Module", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BarCodeSmartTagItem_Orientation() As String
        Get
            Return ResourceManager.GetString("BarCodeSmartTagItem_Orientation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BarCodeSmartTagItem_ShowData() As String
        Get
            Return ResourceManager.GetString("BarCodeSmartTagItem_ShowData", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BarCodeSmartTagItem_Symbology() As String
        Get
            Return ResourceManager.GetString("BarCodeSmartTagItem_Symbology", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property BarCodeSmartTagItem_TextAlignment() As String
        Get
            Return ResourceManager.GetString("BarCodeSmartTagItem_TextAlignment", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_Appearance() As String
        Get
            Return ResourceManager.GetString("Caption_Appearance", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_Data() As String
        Get
            Return ResourceManager.GetString("Caption_Data", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_Group() As String
        Get
            Return ResourceManager.GetString("Caption_Group", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_GroupDesign() As String
        Get
            Return ResourceManager.GetString("Caption_GroupDesign", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_SNList() As String
        Get
            Return ResourceManager.GetString("Caption_SNList", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_SNListDesign() As String
        Get
            Return ResourceManager.GetString("Caption_SNListDesign", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_SNMergeField() As String
        Get
            Return ResourceManager.GetString("Caption_SNMergeField", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Caption_SNMergeFieldDesign() As String
        Get
            Return ResourceManager.GetString("Caption_SNMergeFieldDesign", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Configure() As String
        Get
            Return ResourceManager.GetString("Configure", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ConfigureConnection() As String
        Get
            Return ResourceManager.GetString("ConfigureConnection", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ConfigureConnectionParameters() As String
        Get
            Return ResourceManager.GetString("ConfigureConnectionParameters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DataRibbonPageGroup_DefaultText() As String
        Get
            Return ResourceManager.GetString("DataRibbonPageGroup_DefaultText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DataShapingPageGroup_DefaultText() As String
        Get
            Return ResourceManager.GetString("DataShapingPageGroup_DefaultText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditConnection() As String
        Get
            Return ResourceManager.GetString("EditConnection", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditConstructor() As String
        Get
            Return ResourceManager.GetString("EditConstructor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditDataMember() As String
        Get
            Return ResourceManager.GetString("EditDataMember", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditDataSource() As String
        Get
            Return ResourceManager.GetString("EditDataSource", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditFilters() As String
        Get
            Return ResourceManager.GetString("EditFilters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditJsonDataSource() As String
        Get
            Return ResourceManager.GetString("EditJsonDataSource", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditJsonSchema() As String
        Get
            Return ResourceManager.GetString("EditJsonSchema", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EditParameters() As String
        Get
            Return ResourceManager.GetString("EditParameters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FieldListDockPanel_Text() As String
        Get
            Return ResourceManager.GetString("FieldListDockPanel_Text", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FinishAndMergePageGroup_DefaultText() As String
        Get
            Return ResourceManager.GetString("FinishAndMergePageGroup_DefaultText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GalleryGroupCaption_Custom() As String
        Get
            Return ResourceManager.GetString("GalleryGroupCaption_Custom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GalleryGroupCaption_Regular() As String
        Get
            Return ResourceManager.GetString("GalleryGroupCaption_Regular", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupingRibbonPageGroup_Text() As String
        Get
            Return ResourceManager.GetString("GroupingRibbonPageGroup_Text", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ImageSmartTagItem_ShowPlaceholder() As String
        Get
            Return ResourceManager.GetString("ImageSmartTagItem_ShowPlaceholder", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ImageSmartTagItem_Sizing() As String
        Get
            Return ResourceManager.GetString("ImageSmartTagItem_Sizing", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ImageSmartTagItem_UpdateMode() As String
        Get
            Return ResourceManager.GetString("ImageSmartTagItem_UpdateMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property IndexSmartTagItem_GroupIndexMode() As String
        Get
            Return ResourceManager.GetString("IndexSmartTagItem_GroupIndexMode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ListCommandsRibbonPageGroup_DefaultText() As String
        Get
            Return ResourceManager.GetString("ListCommandsRibbonPageGroup_DefaultText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ListEditorRowLimitRibbonPageGroup_DefaultText() As String
        Get
            Return ResourceManager.GetString("ListEditorRowLimitRibbonPageGroup_DefaultText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ListHeaderAndFooterRibbonPageGroup_Text() As String
        Get
            Return ResourceManager.GetString("ListHeaderAndFooterRibbonPageGroup_Text", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LoadThemeBarItem_Caption() As String
        Get
            Return ResourceManager.GetString("LoadThemeBarItem_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MailMergeCurrentRecordEdit_FirstButtonTooltip() As String
        Get
            Return ResourceManager.GetString("MailMergeCurrentRecordEdit_FirstButtonTooltip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MailMergeCurrentRecordEdit_LastButtonTooltip() As String
        Get
            Return ResourceManager.GetString("MailMergeCurrentRecordEdit_LastButtonTooltip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MailMergeCurrentRecordEdit_NextButtonTooltip() As String
        Get
            Return ResourceManager.GetString("MailMergeCurrentRecordEdit_NextButtonTooltip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MailMergeCurrentRecordEdit_PreviousButtonTooltip() As String
        Get
            Return ResourceManager.GetString("MailMergeCurrentRecordEdit_PreviousButtonTooltip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MailMergeCurrentRecordRibbonPageGroup_DefaultText() As String
        Get
            Return ResourceManager.GetString("MailMergeCurrentRecordRibbonPageGroup_DefaultText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MailMergeDataSource() As String
        Get
            Return ResourceManager.GetString("MailMergeDataSource", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MailMergeRibbonPage_DefaultText() As String
        Get
            Return ResourceManager.GetString("MailMergeRibbonPage_DefaultText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MailMergeRibbonPageGroup_Text() As String
        Get
            Return ResourceManager.GetString("MailMergeRibbonPageGroup_Text", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ManageFederationDataSourceQueries() As String
        Get
            Return ResourceManager.GetString("ManageFederationDataSourceQueries", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ManageFederationDataSourceRelations() As String
        Get
            Return ResourceManager.GetString("ManageFederationDataSourceRelations", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ManageQueries() As String
        Get
            Return ResourceManager.GetString("ManageQueries", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ManageRelations() As String
        Get
            Return ResourceManager.GetString("ManageRelations", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_ContainsIllegalSymbols() As String
        Get
            Return ResourceManager.GetString("Msg_ContainsIllegalSymbols", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Msg_Error() As String
        Get
            Return ResourceManager.GetString("Msg_Error", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ParametersErrorDialogCaption() As String
        Get
            Return ResourceManager.GetString("ParametersErrorDialogCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ParametersErrorDialogTextIdenticalNames() As String
        Get
            Return ResourceManager.GetString("ParametersErrorDialogTextIdenticalNames", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ParametersErrorDialogTextInvalidCharacters() As String
        Get
            Return ResourceManager.GetString("ParametersErrorDialogTextInvalidCharacters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ParametersErrorDialogTextNoName() As String
        Get
            Return ResourceManager.GetString("ParametersErrorDialogTextNoName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RebuildFederationDataSourceResultSchema() As String
        Get
            Return ResourceManager.GetString("RebuildFederationDataSourceResultSchema", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RebuildResultSchema() As String
        Get
            Return ResourceManager.GetString("RebuildResultSchema", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RemoveDataSource() As String
        Get
            Return ResourceManager.GetString("RemoveDataSource", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RemoveThemeBarItem_Caption() As String
        Get
            Return ResourceManager.GetString("RemoveThemeBarItem_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ReportExplorerDockPanel_Text() As String
        Get
            Return ResourceManager.GetString("ReportExplorerDockPanel_Text", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RestoreDefaultDocumentStylesBarItem_Caption() As String
        Get
            Return ResourceManager.GetString("RestoreDefaultDocumentStylesBarItem_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RestoreDefaultsBarItem_Caption() As String
        Get
            Return ResourceManager.GetString("RestoreDefaultsBarItem_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SaveThemeBarItem_Caption() As String
        Get
            Return ResourceManager.GetString("SaveThemeBarItem_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SnapBarToolbarsListItem_Caption() As String
        Get
            Return ResourceManager.GetString("SnapBarToolbarsListItem_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SnapBarToolbarsListItem_Hint() As String
        Get
            Return ResourceManager.GetString("SnapBarToolbarsListItem_Hint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SNMergeFieldPropertiesRibbonPageGroup_DefaultText() As String
        Get
            Return ResourceManager.GetString("SNMergeFieldPropertiesRibbonPageGroup_DefaultText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SNTextFieldTagItem_KeepLastParagraph() As String
        Get
            Return ResourceManager.GetString("SNTextFieldTagItem_KeepLastParagraph", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SNTextFieldTagItem_TextFormat() As String
        Get
            Return ResourceManager.GetString("SNTextFieldTagItem_TextFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SortingCollectionEditor_SortBy() As String
        Get
            Return ResourceManager.GetString("SortingCollectionEditor_SortBy", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_AreaOpacity() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_AreaOpacity", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_BarDistance() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_BarDistance", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_Color() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_Color", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_EndPointColor() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_EndPointColor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_EndPointMarkerSize() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_EndPointMarkerSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_Height() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_Height", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_HighlightEndPoint() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_HighlightEndPoint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_HighlightMaxPoint() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_HighlightMaxPoint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_HighlightMinPoint() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_HighlightMinPoint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_HighlightNegativePoints() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_HighlightNegativePoints", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_HighlightStartPoint() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_HighlightStartPoint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_LineWidth() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_LineWidth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_MarkerColor() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_MarkerColor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_MarkerSize() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_MarkerSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_MaxPointColor() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_MaxPointColor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_MaxPointMarkerSize() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_MaxPointMarkerSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_MinPointColor() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_MinPointColor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_MinPointMarkerSize() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_MinPointMarkerSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_NegativePointColor() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_NegativePointColor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_NegativePointMarkerSize() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_NegativePointMarkerSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_ShowMarkers() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_ShowMarkers", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_StartPointColor() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_StartPointColor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_StartPointMarkerSize() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_StartPointMarkerSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_ViewType() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_ViewType", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SparklineSmartTagItem_Width() As String
        Get
            Return ResourceManager.GetString("SparklineSmartTagItem_Width", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TableCellStylesRibbonPageGroup_DefaultText() As String
        Get
            Return ResourceManager.GetString("TableCellStylesRibbonPageGroup_DefaultText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ThemesBar_Text() As String
        Get
            Return ResourceManager.GetString("ThemesBar_Text", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ThemesRibbonPageGroup_Text() As String
        Get
            Return ResourceManager.GetString("ThemesRibbonPageGroup_Text", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ToolboxPageGroup_DefaultText() As String
        Get
            Return ResourceManager.GetString("ToolboxPageGroup_DefaultText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UpdateDataSource() As String
        Get
            Return ResourceManager.GetString("UpdateDataSource", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UpdateSchema() As String
        Get
            Return ResourceManager.GetString("UpdateSchema", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UpdateToMatchDocumentStylesBarItem_Caption() As String
        Get
            Return ResourceManager.GetString("UpdateToMatchDocumentStylesBarItem_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewBar_Text() As String
        Get
            Return ResourceManager.GetString("ViewBar_Text", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewFieldsRibbonPageGroup_Text() As String
        Get
            Return ResourceManager.GetString("ViewFieldsRibbonPageGroup_Text", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ViewRibbonPageGroup_Text() As String
        Get
            Return ResourceManager.GetString("ViewRibbonPageGroup_Text", resourceCulture)
        End Get
    End Property
End Class
