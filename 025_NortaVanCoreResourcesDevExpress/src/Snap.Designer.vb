<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Class Snap

    Private Shared resourceMan As Global.System.Resources.ResourceManager

    Private Shared resourceCulture As Global.System.Globalization.CultureInfo

    Friend Sub New()
        MyBase.New
    End Sub

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.Snap", GetType(Snap).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property

    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property

    Public Shared ReadOnly Property ArraysLengthsMismatchException() As String
        Get
            Return ResourceManager.GetString("ArraysLengthsMismatchException", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CalculatedField_DataMember() As String
        Get
            Return ResourceManager.GetString("CalculatedField_DataMember", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CalculatedField_DataSourceName() As String
        Get
            Return ResourceManager.GetString("CalculatedField_DataSourceName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CalculatedField_Expression() As String
        Get
            Return ResourceManager.GetString("CalculatedField_Expression", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CalculatedField_FieldType() As String
        Get
            Return ResourceManager.GetString("CalculatedField_FieldType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CalculatedField_Name() As String
        Get
            Return ResourceManager.GetString("CalculatedField_Name", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ChangeEditorRowLimitCommand_Description() As String
        Get
            Return ResourceManager.GetString("ChangeEditorRowLimitCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ChangeEditorRowLimitCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("ChangeEditorRowLimitCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ChangeThemeCommand_Description() As String
        Get
            Return ResourceManager.GetString("ChangeThemeCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ChangeThemeCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("ChangeThemeCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConvertToParagraphsCommand_Description() As String
        Get
            Return ResourceManager.GetString("ConvertToParagraphsCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConvertToParagraphsCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("ConvertToParagraphsCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CustomAssemblyWarning() As String
        Get
            Return ResourceManager.GetString("CustomAssemblyWarning", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CustomSortForm_Text() As String
        Get
            Return ResourceManager.GetString("CustomSortForm_Text", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataExplorer_Text() As String
        Get
            Return ResourceManager.GetString("DataExplorer_Text", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DeleteListCommand_Description() As String
        Get
            Return ResourceManager.GetString("DeleteListCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DeleteListCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("DeleteListCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property EditorRowLimitShowAll() As String
        Get
            Return ResourceManager.GetString("EditorRowLimitShowAll", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ExportDocumentCommand_Description() As String
        Get
            Return ResourceManager.GetString("ExportDocumentCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ExportDocumentCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("ExportDocumentCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_SnapFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_SnapFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FileFilterDescription_SnapThemeFiles() As String
        Get
            Return ResourceManager.GetString("FileFilterDescription_SnapThemeFiles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FilterFieldCommand_Description() As String
        Get
            Return ResourceManager.GetString("FilterFieldCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FilterFieldCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("FilterFieldCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FilterListCommand_Description() As String
        Get
            Return ResourceManager.GetString("FilterListCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FilterListCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("FilterListCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FinishAndMergeCommand_Description() As String
        Get
            Return ResourceManager.GetString("FinishAndMergeCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FinishAndMergeCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("FinishAndMergeCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property GroupByFieldCommand_Description() As String
        Get
            Return ResourceManager.GetString("GroupByFieldCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property GroupByFieldCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("GroupByFieldCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property GroupField_FieldName() As String
        Get
            Return ResourceManager.GetString("GroupField_FieldName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property GroupField_SortOrder() As String
        Get
            Return ResourceManager.GetString("GroupField_SortOrder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property GroupFieldsCollectionCommand_Description() As String
        Get
            Return ResourceManager.GetString("GroupFieldsCollectionCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property GroupFieldsCollectionCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("GroupFieldsCollectionCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property GroupFooterCommand_Description() As String
        Get
            Return ResourceManager.GetString("GroupFooterCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property GroupFooterCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("GroupFooterCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property GroupHeaderCommand_Description() As String
        Get
            Return ResourceManager.GetString("GroupHeaderCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property GroupHeaderCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("GroupHeaderCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property HighlightActiveElementCommand_Description() As String
        Get
            Return ResourceManager.GetString("HighlightActiveElementCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property HighlightActiveElementCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("HighlightActiveElementCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property HotZonePainter_DropArguments() As String
        Get
            Return ResourceManager.GetString("HotZonePainter_DropArguments", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property HotZonePainter_DropValues() As String
        Get
            Return ResourceManager.GetString("HotZonePainter_DropValues", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property HotZonePainter_SecondLine() As String
        Get
            Return ResourceManager.GetString("HotZonePainter_SecondLine", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ImportTemplate_Text() As String
        Get
            Return ResourceManager.GetString("ImportTemplate_Text", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertBarCodeCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertBarCodeCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertBarCodeCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertBarCodeCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertChartCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertChartCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertChartCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertChartCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertCheckBoxCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertCheckBoxCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertCheckBoxCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertCheckBoxCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertDataRowSeparatorCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertDataRowSeparatorCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertDataRowSeparatorCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertDataRowSeparatorCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertEmptyParagraphDataRowSeparatorCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertEmptyParagraphDataRowSeparatorCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertEmptyParagraphDataRowSeparatorCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertEmptyParagraphDataRowSeparatorCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertEmptyParagraphGroupSeparatorCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertEmptyParagraphGroupSeparatorCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertEmptyParagraphGroupSeparatorCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertEmptyParagraphGroupSeparatorCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertEmptyRowDataRowSeparatorCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertEmptyRowDataRowSeparatorCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertEmptyRowDataRowSeparatorCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertEmptyRowDataRowSeparatorCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertEmptyRowGroupSeparatorCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertEmptyRowGroupSeparatorCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertEmptyRowGroupSeparatorCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertEmptyRowGroupSeparatorCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertGroupFooterCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertGroupFooterCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertGroupFooterCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertGroupFooterCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertGroupHeaderCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertGroupHeaderCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertGroupHeaderCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertGroupHeaderCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertGroupSeparatorCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertGroupSeparatorCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertGroupSeparatorCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertGroupSeparatorCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertIndexCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertIndexCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertIndexCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertIndexCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertListFooterCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertListFooterCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertListFooterCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertListFooterCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertListHeaderCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertListHeaderCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertListHeaderCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertListHeaderCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertNoneDataRowSeparatorCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertNoneDataRowSeparatorCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertNoneDataRowSeparatorCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertNoneDataRowSeparatorCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertNoneGroupSeparatorCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertNoneGroupSeparatorCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertNoneGroupSeparatorCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertNoneGroupSeparatorCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertPageBreakDataRowSeparatorCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertPageBreakDataRowSeparatorCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertPageBreakDataRowSeparatorCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertPageBreakDataRowSeparatorCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertPageBreakGroupSeparatorCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertPageBreakGroupSeparatorCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertPageBreakGroupSeparatorCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertPageBreakGroupSeparatorCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertSectionBreakEvenPageDataRowSeparatorCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertSectionBreakEvenPageDataRowSeparatorCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertSectionBreakEvenPageDataRowSeparatorCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertSectionBreakEvenPageDataRowSeparatorCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertSectionBreakEvenPageGroupSeparatorCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertSectionBreakEvenPageGroupSeparatorCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertSectionBreakEvenPageGroupSeparatorCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertSectionBreakEvenPageGroupSeparatorCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertSectionBreakNextPageDataRowSeparatorCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertSectionBreakNextPageDataRowSeparatorCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertSectionBreakNextPageDataRowSeparatorCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertSectionBreakNextPageDataRowSeparatorCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertSectionBreakNextPageGroupSeparatorCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertSectionBreakNextPageGroupSeparatorCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertSectionBreakNextPageGroupSeparatorCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertSectionBreakNextPageGroupSeparatorCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertSectionBreakOddPageDataRowSeparatorCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertSectionBreakOddPageDataRowSeparatorCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertSectionBreakOddPageDataRowSeparatorCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertSectionBreakOddPageDataRowSeparatorCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertSectionBreakOddPageGroupSeparatorCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertSectionBreakOddPageGroupSeparatorCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertSectionBreakOddPageGroupSeparatorCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertSectionBreakOddPageGroupSeparatorCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertSparklineCommand_Description() As String
        Get
            Return ResourceManager.GetString("InsertSparklineCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property InsertSparklineCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("InsertSparklineCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ListFooterCommand_Description() As String
        Get
            Return ResourceManager.GetString("ListFooterCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ListFooterCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("ListFooterCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ListHeaderCommand_Description() As String
        Get
            Return ResourceManager.GetString("ListHeaderCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ListHeaderCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("ListHeaderCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MailMergeCurrentRecord_Description() As String
        Get
            Return ResourceManager.GetString("MailMergeCurrentRecord_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MailMergeCurrentRecord_MenuCaption() As String
        Get
            Return ResourceManager.GetString("MailMergeCurrentRecord_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MailMergeDataSource_Description() As String
        Get
            Return ResourceManager.GetString("MailMergeDataSource_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MailMergeDataSource_MenuCaption() As String
        Get
            Return ResourceManager.GetString("MailMergeDataSource_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MailMergeFilters_Description() As String
        Get
            Return ResourceManager.GetString("MailMergeFilters_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MailMergeFilters_MenuCaption() As String
        Get
            Return ResourceManager.GetString("MailMergeFilters_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MailMergeSorting_Description() As String
        Get
            Return ResourceManager.GetString("MailMergeSorting_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MailMergeSorting_MenuCaption() As String
        Get
            Return ResourceManager.GetString("MailMergeSorting_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_DeleteTableCellStyle() As String
        Get
            Return ResourceManager.GetString("MenuCmd_DeleteTableCellStyle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ModifyTableCellStyle() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ModifyTableCellStyle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_NewTableCellStyle() As String
        Get
            Return ResourceManager.GetString("MenuCmd_NewTableCellStyle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageBoxWarningTitle() As String
        Get
            Return ResourceManager.GetString("MessageBoxWarningTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MoveDown_Description() As String
        Get
            Return ResourceManager.GetString("MoveDown_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MoveDown_MenuCaption() As String
        Get
            Return ResourceManager.GetString("MoveDown_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MoveUp_Description() As String
        Get
            Return ResourceManager.GetString("MoveUp_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MoveUp_MenuCaption() As String
        Get
            Return ResourceManager.GetString("MoveUp_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_AssignChartDataSourceError() As String
        Get
            Return ResourceManager.GetString("Msg_AssignChartDataSourceError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_BindChartSeriesError() As String
        Get
            Return ResourceManager.GetString("Msg_BindChartSeriesError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_CannotChangeDataSourceName() As String
        Get
            Return ResourceManager.GetString("Msg_CannotChangeDataSourceName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_CannotDeleteDefaultTheme() As String
        Get
            Return ResourceManager.GetString("Msg_CannotDeleteDefaultTheme", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_CannotPerformAsynchronousOperation() As String
        Get
            Return ResourceManager.GetString("Msg_CannotPerformAsynchronousOperation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_CollectionAlreadyContainsTheme() As String
        Get
            Return ResourceManager.GetString("Msg_CollectionAlreadyContainsTheme", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_DataSourceNameExists() As String
        Get
            Return ResourceManager.GetString("Msg_DataSourceNameExists", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_FieldAlreadyDefinedAsGroupingCriterion() As String
        Get
            Return ResourceManager.GetString("Msg_FieldAlreadyDefinedAsGroupingCriterion", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_FieldDefinedAsSortingCriterionMoreThanOnce() As String
        Get
            Return ResourceManager.GetString("Msg_FieldDefinedAsSortingCriterionMoreThanOnce", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_FillDataError() As String
        Get
            Return ResourceManager.GetString("Msg_FillDataError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_FilterCriteriaInvalidExpression() As String
        Get
            Return ResourceManager.GetString("Msg_FilterCriteriaInvalidExpression", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_FilterCriteriaInvalidExpressionEx() As String
        Get
            Return ResourceManager.GetString("Msg_FilterCriteriaInvalidExpressionEx", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_IncompatibleArgumentDataMember() As String
        Get
            Return ResourceManager.GetString("Msg_IncompatibleArgumentDataMember", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_IncompatibleValueDataMember() As String
        Get
            Return ResourceManager.GetString("Msg_IncompatibleValueDataMember", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidCalculatedFieldName() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidCalculatedFieldName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidDataSourceName() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidDataSourceName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidEditorRowLimit() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidEditorRowLimit", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_InvalidMailMergeCurrentRecord() As String
        Get
            Return ResourceManager.GetString("Msg_InvalidMailMergeCurrentRecord", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_MaintainDataSourceConnections() As String
        Get
            Return ResourceManager.GetString("Msg_MaintainDataSourceConnections", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_RemoveSelectedDataSource() As String
        Get
            Return ResourceManager.GetString("Msg_RemoveSelectedDataSource", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_StopMailMerge() As String
        Get
            Return ResourceManager.GetString("Msg_StopMailMerge", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_ThemeIsNotLoaded() As String
        Get
            Return ResourceManager.GetString("Msg_ThemeIsNotLoaded", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Msg_UnsupportedDocumentVersion() As String
        Get
            Return ResourceManager.GetString("Msg_UnsupportedDocumentVersion", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewDataSourceCommand_Description() As String
        Get
            Return ResourceManager.GetString("NewDataSourceCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property NewDataSourceCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("NewDataSourceCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ParametersErrorInvalidCharacters() As String
        Get
            Return ResourceManager.GetString("ParametersErrorInvalidCharacters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ParametersErrorNoName() As String
        Get
            Return ResourceManager.GetString("ParametersErrorNoName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ParameterService_AddParameter() As String
        Get
            Return ResourceManager.GetString("ParameterService_AddParameter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ParameterService_CreateParameter() As String
        Get
            Return ResourceManager.GetString("ParameterService_CreateParameter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ProgressIndicationForm_Text() As String
        Get
            Return ResourceManager.GetString("ProgressIndicationForm_Text", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PropertiesCommand_Description() As String
        Get
            Return ResourceManager.GetString("PropertiesCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PropertiesCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("PropertiesCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RecordSeparator_None() As String
        Get
            Return ResourceManager.GetString("RecordSeparator_None", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RecordSeparator_PageBreak() As String
        Get
            Return ResourceManager.GetString("RecordSeparator_PageBreak", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RecordSeparator_Paragraph() As String
        Get
            Return ResourceManager.GetString("RecordSeparator_Paragraph", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RecordSeparator_SectionEvenPage() As String
        Get
            Return ResourceManager.GetString("RecordSeparator_SectionEvenPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RecordSeparator_SectionNextPage() As String
        Get
            Return ResourceManager.GetString("RecordSeparator_SectionNextPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RecordSeparator_SectionOddPage() As String
        Get
            Return ResourceManager.GetString("RecordSeparator_SectionOddPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RemoveDataSourceCommand_Description() As String
        Get
            Return ResourceManager.GetString("RemoveDataSourceCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RemoveDataSourceCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("RemoveDataSourceCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RemoveGroupFooterCommand_Description() As String
        Get
            Return ResourceManager.GetString("RemoveGroupFooterCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RemoveGroupFooterCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("RemoveGroupFooterCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RemoveGroupHeaderCommand_Description() As String
        Get
            Return ResourceManager.GetString("RemoveGroupHeaderCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RemoveGroupHeaderCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("RemoveGroupHeaderCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RemoveListFooterCommand_Description() As String
        Get
            Return ResourceManager.GetString("RemoveListFooterCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RemoveListFooterCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("RemoveListFooterCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RemoveListHeaderCommand_Description() As String
        Get
            Return ResourceManager.GetString("RemoveListHeaderCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RemoveListHeaderCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("RemoveListHeaderCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ReorderReportStructureForm_Text() As String
        Get
            Return ResourceManager.GetString("ReorderReportStructureForm_Text", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ReportExplorer_GroupNode() As String
        Get
            Return ResourceManager.GetString("ReportExplorer_GroupNode", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ReportExplorer_ListNode() As String
        Get
            Return ResourceManager.GetString("ReportExplorer_ListNode", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RunChartDesignerCommand_Description() As String
        Get
            Return ResourceManager.GetString("RunChartDesignerCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RunChartDesignerCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("RunChartDesignerCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ShowGroupSortingsCheckBox_Text() As String
        Get
            Return ResourceManager.GetString("ShowGroupSortingsCheckBox_Text", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ShowReportStructureEditorForm_Description() As String
        Get
            Return ResourceManager.GetString("ShowReportStructureEditorForm_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ShowReportStructureEditorForm_MenuCaption() As String
        Get
            Return ResourceManager.GetString("ShowReportStructureEditorForm_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SnapEntityAddLock() As String
        Get
            Return ResourceManager.GetString("SnapEntityAddLock", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SnapEntityRemoveLock() As String
        Get
            Return ResourceManager.GetString("SnapEntityRemoveLock", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SnapListLockException() As String
        Get
            Return ResourceManager.GetString("SnapListLockException", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SnapListPropertyOutOfDataException() As String
        Get
            Return ResourceManager.GetString("SnapListPropertyOutOfDataException", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SnapListSecondBeginUpdateException() As String
        Get
            Return ResourceManager.GetString("SnapListSecondBeginUpdateException", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SnapPrintCommand_Description() As String
        Get
            Return ResourceManager.GetString("SnapPrintCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SnapPrintCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("SnapPrintCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SnapPrintPreviewCommand_Description() As String
        Get
            Return ResourceManager.GetString("SnapPrintPreviewCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SnapPrintPreviewCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("SnapPrintPreviewCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SnapQuickPrintCommand_Description() As String
        Get
            Return ResourceManager.GetString("SnapQuickPrintCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SnapQuickPrintCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("SnapQuickPrintCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SortFieldAscendingCommand_Description() As String
        Get
            Return ResourceManager.GetString("SortFieldAscendingCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SortFieldAscendingCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("SortFieldAscendingCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SortFieldDescendingCommand_Description() As String
        Get
            Return ResourceManager.GetString("SortFieldDescendingCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SortFieldDescendingCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("SortFieldDescendingCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Sorting_MenuCaption() As String
        Get
            Return ResourceManager.GetString("Sorting_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SortingForm_OrderColumnCaption() As String
        Get
            Return ResourceManager.GetString("SortingForm_OrderColumnCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SortingForm_SortByColumnCaption() As String
        Get
            Return ResourceManager.GetString("SortingForm_SortByColumnCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SummaryAverageCommand_Description() As String
        Get
            Return ResourceManager.GetString("SummaryAverageCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SummaryAverageCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("SummaryAverageCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SummaryCommand_Description() As String
        Get
            Return ResourceManager.GetString("SummaryCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SummaryCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("SummaryCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SummaryCountCommand_Description() As String
        Get
            Return ResourceManager.GetString("SummaryCountCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SummaryCountCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("SummaryCountCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SummaryMaxCommand_Description() As String
        Get
            Return ResourceManager.GetString("SummaryMaxCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SummaryMaxCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("SummaryMaxCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SummaryMinCommand_Description() As String
        Get
            Return ResourceManager.GetString("SummaryMinCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SummaryMinCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("SummaryMinCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SummarySumCommand_Description() As String
        Get
            Return ResourceManager.GetString("SummarySumCommand_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SummarySumCommand_MenuCaption() As String
        Get
            Return ResourceManager.GetString("SummarySumCommand_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SummaryTooltip() As String
        Get
            Return ResourceManager.GetString("SummaryTooltip", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TemplateDecoratorType_DataRow() As String
        Get
            Return ResourceManager.GetString("TemplateDecoratorType_DataRow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TemplateDecoratorType_GroupFooter() As String
        Get
            Return ResourceManager.GetString("TemplateDecoratorType_GroupFooter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TemplateDecoratorType_GroupHeader() As String
        Get
            Return ResourceManager.GetString("TemplateDecoratorType_GroupHeader", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TemplateDecoratorType_GroupSeparator() As String
        Get
            Return ResourceManager.GetString("TemplateDecoratorType_GroupSeparator", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TemplateDecoratorType_ListFooter() As String
        Get
            Return ResourceManager.GetString("TemplateDecoratorType_ListFooter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TemplateDecoratorType_ListHeader() As String
        Get
            Return ResourceManager.GetString("TemplateDecoratorType_ListHeader", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TemplateDecoratorType_Separator() As String
        Get
            Return ResourceManager.GetString("TemplateDecoratorType_Separator", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TemplateDecoratorType_WholeGroup() As String
        Get
            Return ResourceManager.GetString("TemplateDecoratorType_WholeGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property TemplateDecoratorType_WholeList() As String
        Get
            Return ResourceManager.GetString("TemplateDecoratorType_WholeList", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThemeName_Casual() As String
        Get
            Return ResourceManager.GetString("ThemeName_Casual", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThemeName_ContrastCyan() As String
        Get
            Return ResourceManager.GetString("ThemeName_ContrastCyan", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThemeName_ContrastOrange() As String
        Get
            Return ResourceManager.GetString("ThemeName_ContrastOrange", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThemeName_ContrastRed() As String
        Get
            Return ResourceManager.GetString("ThemeName_ContrastRed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThemeName_ContrastSalmon() As String
        Get
            Return ResourceManager.GetString("ThemeName_ContrastSalmon", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThemeName_ContrastYellow() As String
        Get
            Return ResourceManager.GetString("ThemeName_ContrastYellow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThemeName_DodgerBlue() As String
        Get
            Return ResourceManager.GetString("ThemeName_DodgerBlue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThemeName_FormalBlue() As String
        Get
            Return ResourceManager.GetString("ThemeName_FormalBlue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThemeName_MildBlue() As String
        Get
            Return ResourceManager.GetString("ThemeName_MildBlue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThemeName_MildBrown() As String
        Get
            Return ResourceManager.GetString("ThemeName_MildBrown", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThemeName_MildCyan() As String
        Get
            Return ResourceManager.GetString("ThemeName_MildCyan", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThemeName_MildViolet() As String
        Get
            Return ResourceManager.GetString("ThemeName_MildViolet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ThemeName_SoftLilac() As String
        Get
            Return ResourceManager.GetString("ThemeName_SoftLilac", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ToggleFieldHighlighting_Description() As String
        Get
            Return ResourceManager.GetString("ToggleFieldHighlighting_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ToggleFieldHighlighting_MenuCaption() As String
        Get
            Return ResourceManager.GetString("ToggleFieldHighlighting_MenuCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageDataSourceName() As String
        Get
            Return ResourceManager.GetString("WizardPageDataSourceName", resourceCulture)
        End Get
    End Property
End Class
