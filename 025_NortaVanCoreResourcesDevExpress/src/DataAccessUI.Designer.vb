'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Class DataAccessUI

    Private Shared resourceMan As Global.System.Resources.ResourceManager

    Private Shared resourceCulture As Global.System.Globalization.CultureInfo

    Friend Sub New()
    End Sub

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.DataAccessUI", GetType(DataAccessUI).Assembly)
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
        Set(value As Global.System.Globalization.CultureInfo)
            resourceCulture = value
        End Set
    End Property

    Public Shared ReadOnly Property Button_Add() As String
        Get
            Return ResourceManager.GetString("Button_Add", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Button_Browse() As String
        Get
            Return ResourceManager.GetString("Button_Browse", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Button_Cancel() As String
        Get
            Return ResourceManager.GetString("Button_Cancel", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Button_Close() As String
        Get
            Return ResourceManager.GetString("Button_Close", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Button_EditRelations() As String
        Get
            Return ResourceManager.GetString("Button_EditRelations", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Button_Finish() As String
        Get
            Return ResourceManager.GetString("Button_Finish", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Button_Next() As String
        Get
            Return ResourceManager.GetString("Button_Next", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Button_OK() As String
        Get
            Return ResourceManager.GetString("Button_OK", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Button_Preview() As String
        Get
            Return ResourceManager.GetString("Button_Preview", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Button_Previous() As String
        Get
            Return ResourceManager.GetString("Button_Previous", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Button_QueryBuilder() As String
        Get
            Return ResourceManager.GetString("Button_QueryBuilder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Button_Remove() As String
        Get
            Return ResourceManager.GetString("Button_Remove", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ChooseEFStoredProceduresDialog() As String
        Get
            Return ResourceManager.GetString("ChooseEFStoredProceduresDialog", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionEditorTitle() As String
        Get
            Return ResourceManager.GetString("ConnectionEditorTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionErrorFormDetailPattern() As String
        Get
            Return ResourceManager.GetString("ConnectionErrorFormDetailPattern", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_AdvantageServerType() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_AdvantageServerType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_AdvantageServerTypeInternet() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_AdvantageServerTypeInternet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_AdvantageServerTypeLocal() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_AdvantageServerTypeLocal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_AdvantageServerTypeRemote() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_AdvantageServerTypeRemote", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_AuthenticationType() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_AuthenticationType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_AuthenticationType_BigQueryKeyFile() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_AuthenticationType_BigQueryKeyFile", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_AuthenticationType_BigQueryOAuth() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_AuthenticationType_BigQueryOAuth", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_AuthenticationType_MSSqlServer() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_AuthenticationType_MSSqlServer", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_AuthenticationType_MSSqlWindows() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_AuthenticationType_MSSqlWindows", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_ClientID() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_ClientID", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_ClientLibrary() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_ClientLibrary", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_ClientSecret() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_ClientSecret", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_ConnectionString() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_ConnectionString", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_Database() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_Database", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_DatabaseListLoadingError() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_DatabaseListLoadingError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_DataSetID() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_DataSetID", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_Hostname() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_Hostname", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_KeyFileName() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_KeyFileName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_OracleProviderTypeODP() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_OracleProviderTypeODP", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_OracleProviderTypeODPManaged() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_OracleProviderTypeODPManaged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_Password() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_Password", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_Port() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_Port", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_ProjectID() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_ProjectID", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_Provider() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_Provider", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_RefreshToken() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_RefreshToken", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_ServerName() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_ServerName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_ServerType() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_ServerType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_ServerTypeEmbedded() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_ServerTypeEmbedded", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_ServerTypeServer() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_ServerTypeServer", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_ServiceAccountEmail() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_ServiceAccountEmail", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_SslMode() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_SslMode", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_SslModeDefault() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_SslModeDefault", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_SslModeNone() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_SslModeNone", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionProperties_UserName() As String
        Get
            Return ResourceManager.GetString("ConnectionProperties_UserName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CustomAssemblyWarning() As String
        Get
            Return ResourceManager.GetString("CustomAssemblyWarning", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataConnectionParametersDialog() As String
        Get
            Return ResourceManager.GetString("DataConnectionParametersDialog", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataConnectionParametersDialog_Header_UnableConnect() As String
        Get
            Return ResourceManager.GetString("DataConnectionParametersDialog_Header_UnableConnect", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataPreviewForm_Title() As String
        Get
            Return ResourceManager.GetString("DataPreviewForm_Title", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DataSourceName() As String
        Get
            Return ResourceManager.GetString("DataSourceName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DSTypeEF() As String
        Get
            Return ResourceManager.GetString("DSTypeEF", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DSTypeExcel() As String
        Get
            Return ResourceManager.GetString("DSTypeExcel", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DSTypeFederation() As String
        Get
            Return ResourceManager.GetString("DSTypeFederation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DSTypeJson() As String
        Get
            Return ResourceManager.GetString("DSTypeJson", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DSTypeMongoDB() As String
        Get
            Return ResourceManager.GetString("DSTypeMongoDB", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DSTypeNoData() As String
        Get
            Return ResourceManager.GetString("DSTypeNoData", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DSTypeObject() As String
        Get
            Return ResourceManager.GetString("DSTypeObject", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DSTypeSql() As String
        Get
            Return ResourceManager.GetString("DSTypeSql", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DSTypeXpo() As String
        Get
            Return ResourceManager.GetString("DSTypeXpo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property EFConnectionEditorMessageCustomAssembliesProhibited() As String
        Get
            Return ResourceManager.GetString("EFConnectionEditorMessageCustomAssembliesProhibited", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property EFConnectionEditorTitle() As String
        Get
            Return ResourceManager.GetString("EFConnectionEditorTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property EFDataMemberEditorTitle() As String
        Get
            Return ResourceManager.GetString("EFDataMemberEditorTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property EFDataSourceDesignerVerbEdit() As String
        Get
            Return ResourceManager.GetString("EFDataSourceDesignerVerbEdit", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property EFDataSourceEditorTitle() As String
        Get
            Return ResourceManager.GetString("EFDataSourceEditorTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property EFEditorsNoStoredProcs() As String
        Get
            Return ResourceManager.GetString("EFEditorsNoStoredProcs", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property EFFilterCollectionEditor() As String
        Get
            Return ResourceManager.GetString("EFFilterCollectionEditor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property EFFilterControl_AddParameter() As String
        Get
            Return ResourceManager.GetString("EFFilterControl_AddParameter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property EFFilterParametersForm() As String
        Get
            Return ResourceManager.GetString("EFFilterParametersForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property EFStoredProcsEditorTitle() As String
        Get
            Return ResourceManager.GetString("EFStoredProcsEditorTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ErrorFormDatasourceInitializationText() As String
        Get
            Return ResourceManager.GetString("ErrorFormDatasourceInitializationText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ExcelDataSourceDesignerVerbEdit() As String
        Get
            Return ResourceManager.GetString("ExcelDataSourceDesignerVerbEdit", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ExcelDataSourceDesignerVerbUpdateSchema() As String
        Get
            Return ResourceManager.GetString("ExcelDataSourceDesignerVerbUpdateSchema", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ExcelDataSourceEditorTitle() As String
        Get
            Return ResourceManager.GetString("ExcelDataSourceEditorTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ExcelDataSourceWizard_DefinedNameItem() As String
        Get
            Return ResourceManager.GetString("ExcelDataSourceWizard_DefinedNameItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ExcelDataSourceWizard_TableItem() As String
        Get
            Return ResourceManager.GetString("ExcelDataSourceWizard_TableItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ExcelDataSourceWizard_Title() As String
        Get
            Return ResourceManager.GetString("ExcelDataSourceWizard_Title", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ExcelDataSourceWizard_WorksheetItem() As String
        Get
            Return ResourceManager.GetString("ExcelDataSourceWizard_WorksheetItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ExpressionEditor_EmptyExpression() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_EmptyExpression", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ExpressionEditor_ExpressionContainsErrors() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_ExpressionContainsErrors", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ExpressionEditor_InvalidProperty() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_InvalidProperty", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ExpressionEditor_NavigateToErrors() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_NavigateToErrors", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ExpressionEditor_NoSuggestionsMessage() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_NoSuggestionsMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ExpressionEditorViewTitle() As String
        Get
            Return ResourceManager.GetString("ExpressionEditorViewTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FederatedQueryCollectionEditorForm_Title() As String
        Get
            Return ResourceManager.GetString("FederatedQueryCollectionEditorForm_Title", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FederationDataSourceDesignerVerbManageQueries() As String
        Get
            Return ResourceManager.GetString("FederationDataSourceDesignerVerbManageQueries", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FederationDataSourceDesignerVerbManageRelations() As String
        Get
            Return ResourceManager.GetString("FederationDataSourceDesignerVerbManageRelations", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FederationDataSourceDesignerVerbRebuildSchema() As String
        Get
            Return ResourceManager.GetString("FederationDataSourceDesignerVerbRebuildSchema", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FederationDataSourceQueryBuilder_NodeType_Select() As String
        Get
            Return ResourceManager.GetString("FederationDataSourceQueryBuilder_NodeType_Select", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FederationDataSourceQueryBuilder_NodeType_Transform() As String
        Get
            Return ResourceManager.GetString("FederationDataSourceQueryBuilder_NodeType_Transform", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FederationDataSourceQueryBuilder_NodeType_Union() As String
        Get
            Return ResourceManager.GetString("FederationDataSourceQueryBuilder_NodeType_Union", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FederationDataSourceQueryBuilder_NodeType_UnionAll() As String
        Get
            Return ResourceManager.GetString("FederationDataSourceQueryBuilder_NodeType_UnionAll", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FederationDataSourceQueryBuilder_NodeTypeLabel() As String
        Get
            Return ResourceManager.GetString("FederationDataSourceQueryBuilder_NodeTypeLabel", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FederationDataSourceQueryBuilder_RemovedColumnMessage() As String
        Get
            Return ResourceManager.GetString("FederationDataSourceQueryBuilder_RemovedColumnMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FederationDataSourceQueryBuilder_RemovedDataSourceMessage() As String
        Get
            Return ResourceManager.GetString("FederationDataSourceQueryBuilder_RemovedDataSourceMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FederationDataSourceQueryBuilder_RemovedTableMessage() As String
        Get
            Return ResourceManager.GetString("FederationDataSourceQueryBuilder_RemovedTableMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FederationDataSourceQueryBuilder_TransformationNodeRoot() As String
        Get
            Return ResourceManager.GetString("FederationDataSourceQueryBuilder_TransformationNodeRoot", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FederationDataSourceQueryBuilder_TransformationResult() As String
        Get
            Return ResourceManager.GetString("FederationDataSourceQueryBuilder_TransformationResult", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FilterStringEditorInvalidQuery() As String
        Get
            Return ResourceManager.GetString("FilterStringEditorInvalidQuery", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FiltersView() As String
        Get
            Return ResourceManager.GetString("FiltersView", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FiltersView_CheckText() As String
        Get
            Return ResourceManager.GetString("FiltersView_CheckText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FiltersView_Distinct() As String
        Get
            Return ResourceManager.GetString("FiltersView_Distinct", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FiltersView_Filter() As String
        Get
            Return ResourceManager.GetString("FiltersView_Filter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FiltersView_GroupFilter() As String
        Get
            Return ResourceManager.GetString("FiltersView_GroupFilter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FiltersView_SkipTooltip() As String
        Get
            Return ResourceManager.GetString("FiltersView_SkipTooltip", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FiltersView_TopAndSkipText() As String
        Get
            Return ResourceManager.GetString("FiltersView_TopAndSkipText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property JoinEditor() As String
        Get
            Return ResourceManager.GetString("JoinEditor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property JoinEditor_JoinType() As String
        Get
            Return ResourceManager.GetString("JoinEditor_JoinType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property JoinEditorEmptyColumnText() As String
        Get
            Return ResourceManager.GetString("JoinEditorEmptyColumnText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property JoinEditorEmptyTableText() As String
        Get
            Return ResourceManager.GetString("JoinEditorEmptyTableText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property JoinEditorEqualOperator() As String
        Get
            Return ResourceManager.GetString("JoinEditorEqualOperator", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property JoinEditorFillAllFieldsException() As String
        Get
            Return ResourceManager.GetString("JoinEditorFillAllFieldsException", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property JoinEditorGreaterOperator() As String
        Get
            Return ResourceManager.GetString("JoinEditorGreaterOperator", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property JoinEditorGreaterOrEqualOperator() As String
        Get
            Return ResourceManager.GetString("JoinEditorGreaterOrEqualOperator", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property JoinEditorLessOperator() As String
        Get
            Return ResourceManager.GetString("JoinEditorLessOperator", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property JoinEditorLessOrEqualOperator() As String
        Get
            Return ResourceManager.GetString("JoinEditorLessOrEqualOperator", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property JoinEditorNotEqualOperator() As String
        Get
            Return ResourceManager.GetString("JoinEditorNotEqualOperator", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property JoinInformation() As String
        Get
            Return ResourceManager.GetString("JoinInformation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property JsonDataSourceDesignerVerbEdit() As String
        Get
            Return ResourceManager.GetString("JsonDataSourceDesignerVerbEdit", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property JsonDataSourceDesignerVerbEditSchema() As String
        Get
            Return ResourceManager.GetString("JsonDataSourceDesignerVerbEditSchema", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property JsonDataSourceEditorTitle() As String
        Get
            Return ResourceManager.GetString("JsonDataSourceEditorTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property JsonDataSourceSchemaEditorTitle() As String
        Get
            Return ResourceManager.GetString("JsonDataSourceSchemaEditorTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LoadingDataCustomError() As String
        Get
            Return ResourceManager.GetString("LoadingDataCustomError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LoadingDataException() As String
        Get
            Return ResourceManager.GetString("LoadingDataException", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LoadingDataSourceAborted() As String
        Get
            Return ResourceManager.GetString("LoadingDataSourceAborted", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LoadingDataSourceOpeningConnectionError() As String
        Get
            Return ResourceManager.GetString("LoadingDataSourceOpeningConnectionError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LoadingDatasourceOutOfMemoryError() As String
        Get
            Return ResourceManager.GetString("LoadingDatasourceOutOfMemoryError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property LoadingDataSqlError() As String
        Get
            Return ResourceManager.GetString("LoadingDataSqlError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MasterDetailEditorAddConditionMessage() As String
        Get
            Return ResourceManager.GetString("MasterDetailEditorAddConditionMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MasterDetailEditorAddRelationMessage() As String
        Get
            Return ResourceManager.GetString("MasterDetailEditorAddRelationMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MasterDetailEditorColumnsHasDifferentTypesConfirmation() As String
        Get
            Return ResourceManager.GetString("MasterDetailEditorColumnsHasDifferentTypesConfirmation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MasterDetailEditorEditQueryRelations() As String
        Get
            Return ResourceManager.GetString("MasterDetailEditorEditQueryRelations", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MasterDetailEditorEditRelation() As String
        Get
            Return ResourceManager.GetString("MasterDetailEditorEditRelation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MasterDetailEditorForm_Title() As String
        Get
            Return ResourceManager.GetString("MasterDetailEditorForm_Title", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MasterDetailEditorInvalidColumnNameMessage() As String
        Get
            Return ResourceManager.GetString("MasterDetailEditorInvalidColumnNameMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MasterDetailEditorInvalidColumnQueryNameMessage() As String
        Get
            Return ResourceManager.GetString("MasterDetailEditorInvalidColumnQueryNameMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MasterDetailEditorInvalidQueryNameMessage() As String
        Get
            Return ResourceManager.GetString("MasterDetailEditorInvalidQueryNameMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MasterDetailEditorInvalidRelationNameMessage() As String
        Get
            Return ResourceManager.GetString("MasterDetailEditorInvalidRelationNameMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MasterDetailEditorLabelInvalidRelationsText() As String
        Get
            Return ResourceManager.GetString("MasterDetailEditorLabelInvalidRelationsText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MasterDetailEditorMultipleValidationErrorsMessage() As String
        Get
            Return ResourceManager.GetString("MasterDetailEditorMultipleValidationErrorsMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MasterDetailEditorRemoveConditionMessage() As String
        Get
            Return ResourceManager.GetString("MasterDetailEditorRemoveConditionMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MasterDetailEditorRemoveRelationMessage() As String
        Get
            Return ResourceManager.GetString("MasterDetailEditorRemoveRelationMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageBoxCloseDataSourceWizardConfirmation() As String
        Get
            Return ResourceManager.GetString("MessageBoxCloseDataSourceWizardConfirmation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageBoxConfirmationTitle() As String
        Get
            Return ResourceManager.GetString("MessageBoxConfirmationTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageBoxErrorTitle() As String
        Get
            Return ResourceManager.GetString("MessageBoxErrorTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageBoxWarningTitle() As String
        Get
            Return ResourceManager.GetString("MessageBoxWarningTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageCannotLoadDatabasesList() As String
        Get
            Return ResourceManager.GetString("MessageCannotLoadDatabasesList", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageCannotLoadServersList() As String
        Get
            Return ResourceManager.GetString("MessageCannotLoadServersList", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageLessThanTwoQueries() As String
        Get
            Return ResourceManager.GetString("MessageLessThanTwoQueries", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MessageMissingConnection() As String
        Get
            Return ResourceManager.GetString("MessageMissingConnection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ODSConstructorEditorTitle() As String
        Get
            Return ResourceManager.GetString("ODSConstructorEditorTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ODSDataMemberEditorTitle() As String
        Get
            Return ResourceManager.GetString("ODSDataMemberEditorTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ODSDataSourceEditorTitle() As String
        Get
            Return ResourceManager.GetString("ODSDataSourceEditorTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ODSEditorsAbstractTypeMessage() As String
        Get
            Return ResourceManager.GetString("ODSEditorsAbstractTypeMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ODSEditorsCannotResolveDataMember() As String
        Get
            Return ResourceManager.GetString("ODSEditorsCannotResolveDataMember", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ODSEditorsCannotResolveDataSource() As String
        Get
            Return ResourceManager.GetString("ODSEditorsCannotResolveDataSource", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ODSEditorsIsPropertyMessage() As String
        Get
            Return ResourceManager.GetString("ODSEditorsIsPropertyMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ODSEditorsNoDataMemberMessage() As String
        Get
            Return ResourceManager.GetString("ODSEditorsNoDataMemberMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ODSEditorsNoDataSetMessage() As String
        Get
            Return ResourceManager.GetString("ODSEditorsNoDataSetMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ODSEditorsNoMembersInType() As String
        Get
            Return ResourceManager.GetString("ODSEditorsNoMembersInType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ODSEditorsNoParametersMessage() As String
        Get
            Return ResourceManager.GetString("ODSEditorsNoParametersMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ODSEditorsStaticMemberMessage() As String
        Get
            Return ResourceManager.GetString("ODSEditorsStaticMemberMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ODSParametersEditorTitle() As String
        Get
            Return ResourceManager.GetString("ODSParametersEditorTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Parameters_AddNewParameterPlaceholder() As String
        Get
            Return ResourceManager.GetString("Parameters_AddNewParameterPlaceholder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ParametersColumn_Expression() As String
        Get
            Return ResourceManager.GetString("ParametersColumn_Expression", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ParametersColumn_Name() As String
        Get
            Return ResourceManager.GetString("ParametersColumn_Name", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ParametersColumn_QueryName() As String
        Get
            Return ResourceManager.GetString("ParametersColumn_QueryName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ParametersColumn_Selected() As String
        Get
            Return ResourceManager.GetString("ParametersColumn_Selected", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ParametersColumn_Type() As String
        Get
            Return ResourceManager.GetString("ParametersColumn_Type", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ParametersColumn_Value() As String
        Get
            Return ResourceManager.GetString("ParametersColumn_Value", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ParametersColumn_Version() As String
        Get
            Return ResourceManager.GetString("ParametersColumn_Version", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ParametersGridForm_Title() As String
        Get
            Return ResourceManager.GetString("ParametersGridForm_Title", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PasswordRequest() As String
        Get
            Return ResourceManager.GetString("PasswordRequest", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PasswordRequest_FileName() As String
        Get
            Return ResourceManager.GetString("PasswordRequest_FileName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PasswordRequest_Password() As String
        Get
            Return ResourceManager.GetString("PasswordRequest_Password", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property PasswordRequest_SavePassword() As String
        Get
            Return ResourceManager.GetString("PasswordRequest_SavePassword", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilder() As String
        Get
            Return ResourceManager.GetString("QueryBuilder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilder_AddToSelect() As String
        Get
            Return ResourceManager.GetString("QueryBuilder_AddToSelect", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilder_AllowEdit() As String
        Get
            Return ResourceManager.GetString("QueryBuilder_AllowEdit", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilder_Delete() As String
        Get
            Return ResourceManager.GetString("QueryBuilder_Delete", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilder_DeleteCondition() As String
        Get
            Return ResourceManager.GetString("QueryBuilder_DeleteCondition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilder_DeleteRelation() As String
        Get
            Return ResourceManager.GetString("QueryBuilder_DeleteRelation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilder_EditRelation() As String
        Get
            Return ResourceManager.GetString("QueryBuilder_EditRelation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilder_RemoveFromSelect() As String
        Get
            Return ResourceManager.GetString("QueryBuilder_RemoveFromSelect", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilder_Rename() As String
        Get
            Return ResourceManager.GetString("QueryBuilder_Rename", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilder_SortAscending() As String
        Get
            Return ResourceManager.GetString("QueryBuilder_SortAscending", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilder_SortDescending() As String
        Get
            Return ResourceManager.GetString("QueryBuilder_SortDescending", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilderButtons_EditParameters() As String
        Get
            Return ResourceManager.GetString("QueryBuilderButtons_EditParameters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilderButtons_Filter() As String
        Get
            Return ResourceManager.GetString("QueryBuilderButtons_Filter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilderButtons_PreviewResults() As String
        Get
            Return ResourceManager.GetString("QueryBuilderButtons_PreviewResults", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilderCircularRelationWarning() As String
        Get
            Return ResourceManager.GetString("QueryBuilderCircularRelationWarning", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilderColumn() As String
        Get
            Return ResourceManager.GetString("QueryBuilderColumn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilderColumns_Aggregate() As String
        Get
            Return ResourceManager.GetString("QueryBuilderColumns_Aggregate", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilderColumns_Alias() As String
        Get
            Return ResourceManager.GetString("QueryBuilderColumns_Alias", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilderColumns_GroupBy() As String
        Get
            Return ResourceManager.GetString("QueryBuilderColumns_GroupBy", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilderColumns_Output() As String
        Get
            Return ResourceManager.GetString("QueryBuilderColumns_Output", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilderColumns_SortingType() As String
        Get
            Return ResourceManager.GetString("QueryBuilderColumns_SortingType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilderColumns_SortOrder() As String
        Get
            Return ResourceManager.GetString("QueryBuilderColumns_SortOrder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilderColumnsOf() As String
        Get
            Return ResourceManager.GetString("QueryBuilderColumnsOf", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilderCustomSqlRequiresParameters() As String
        Get
            Return ResourceManager.GetString("QueryBuilderCustomSqlRequiresParameters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilderJoinTypeUpdatingConfirmation() As String
        Get
            Return ResourceManager.GetString("QueryBuilderJoinTypeUpdatingConfirmation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilderRelationBetweenTwoColumnsOfTheSameTable() As String
        Get
            Return ResourceManager.GetString("QueryBuilderRelationBetweenTwoColumnsOfTheSameTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilderReverseRelationConfirmation() As String
        Get
            Return ResourceManager.GetString("QueryBuilderReverseRelationConfirmation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryBuilderTable() As String
        Get
            Return ResourceManager.GetString("QueryBuilderTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryControl_SqlString() As String
        Get
            Return ResourceManager.GetString("QueryControl_SqlString", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryDesignControlAliasAlreadyExists() As String
        Get
            Return ResourceManager.GetString("QueryDesignControlAliasAlreadyExists", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryDesignControlDataPreviewCaption() As String
        Get
            Return ResourceManager.GetString("QueryDesignControlDataPreviewCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryDesignControlDataPreviewCaption_All() As String
        Get
            Return ResourceManager.GetString("QueryDesignControlDataPreviewCaption_All", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryDesignControlExpressionChanged() As String
        Get
            Return ResourceManager.GetString("QueryDesignControlExpressionChanged", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryDesignControlJoinCommandPattern() As String
        Get
            Return ResourceManager.GetString("QueryDesignControlJoinCommandPattern", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryDesignControlNoSelection() As String
        Get
            Return ResourceManager.GetString("QueryDesignControlNoSelection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryDesignControlRemoveTables() As String
        Get
            Return ResourceManager.GetString("QueryDesignControlRemoveTables", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryDesignControlTableNameAlreadyExists() As String
        Get
            Return ResourceManager.GetString("QueryDesignControlTableNameAlreadyExists", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryDesignControlTableNameEmpty() As String
        Get
            Return ResourceManager.GetString("QueryDesignControlTableNameEmpty", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryEditorMessageInvalidQuery() As String
        Get
            Return ResourceManager.GetString("QueryEditorMessageInvalidQuery", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryEditorTitle() As String
        Get
            Return ResourceManager.GetString("QueryEditorTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryEditorWaitFormValidating() As String
        Get
            Return ResourceManager.GetString("QueryEditorWaitFormValidating", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryFilter_AddQueryParameter() As String
        Get
            Return ResourceManager.GetString("QueryFilter_AddQueryParameter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryFilter_BindTo() As String
        Get
            Return ResourceManager.GetString("QueryFilter_BindTo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryFilter_BoundTo() As String
        Get
            Return ResourceManager.GetString("QueryFilter_BoundTo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryFilter_CreateQueryParameter() As String
        Get
            Return ResourceManager.GetString("QueryFilter_CreateQueryParameter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryFilter_SelectParameter() As String
        Get
            Return ResourceManager.GetString("QueryFilter_SelectParameter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property QueryFilter_SelectParameterPlaceholder() As String
        Get
            Return ResourceManager.GetString("QueryFilter_SelectParameterPlaceholder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RebuildResultSchemaCaption() As String
        Get
            Return ResourceManager.GetString("RebuildResultSchemaCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RebuildResultSchemaComplete() As String
        Get
            Return ResourceManager.GetString("RebuildResultSchemaComplete", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RebuildResultSchemaConfirmationText() As String
        Get
            Return ResourceManager.GetString("RebuildResultSchemaConfirmationText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SortingTypeAscending() As String
        Get
            Return ResourceManager.GetString("SortingTypeAscending", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SortingTypeDescending() As String
        Get
            Return ResourceManager.GetString("SortingTypeDescending", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SortingTypeNone() As String
        Get
            Return ResourceManager.GetString("SortingTypeNone", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SqlDataSourceDesignerVerbEditConnection() As String
        Get
            Return ResourceManager.GetString("SqlDataSourceDesignerVerbEditConnection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SqlDataSourceDesignerVerbManageQueries() As String
        Get
            Return ResourceManager.GetString("SqlDataSourceDesignerVerbManageQueries", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SqlDataSourceDesignerVerbManageRelations() As String
        Get
            Return ResourceManager.GetString("SqlDataSourceDesignerVerbManageRelations", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SqlDataSourceDesignerVerbRebuildSchema() As String
        Get
            Return ResourceManager.GetString("SqlDataSourceDesignerVerbRebuildSchema", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SqlDataSourceDesignerVerbRequestDatabaseSchema() As String
        Get
            Return ResourceManager.GetString("SqlDataSourceDesignerVerbRequestDatabaseSchema", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property SqlQueryCollectionEditorForm_Title() As String
        Get
            Return ResourceManager.GetString("SqlQueryCollectionEditorForm_Title", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property StoredProcControl_Caption() As String
        Get
            Return ResourceManager.GetString("StoredProcControl_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UpdateDBSchemaCaption() As String
        Get
            Return ResourceManager.GetString("UpdateDBSchemaCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UpdateDBSchemaComplete() As String
        Get
            Return ResourceManager.GetString("UpdateDBSchemaComplete", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UpdateSchemaCaption() As String
        Get
            Return ResourceManager.GetString("UpdateSchemaCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UpdateSchemaComplete() As String
        Get
            Return ResourceManager.GetString("UpdateSchemaComplete", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property UpdateSchemaDataSourceIsNotReady() As String
        Get
            Return ResourceManager.GetString("UpdateSchemaDataSourceIsNotReady", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WaitFormWithCancel_Loading() As String
        Get
            Return ResourceManager.GetString("WaitFormWithCancel_Loading", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardCannotConnectMessage() As String
        Get
            Return ResourceManager.GetString("WizardCannotConnectMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardCannotCreateDataSourceMessage() As String
        Get
            Return ResourceManager.GetString("WizardCannotCreateDataSourceMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardCannotRetrieveDatabasesMessage() As String
        Get
            Return ResourceManager.GetString("WizardCannotRetrieveDatabasesMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardConfirmExecutionMessage() As String
        Get
            Return ResourceManager.GetString("WizardConfirmExecutionMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardDataSourceCreatedMessage() As String
        Get
            Return ResourceManager.GetString("WizardDataSourceCreatedMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardDataSourceEmptyNameMessage() As String
        Get
            Return ResourceManager.GetString("WizardDataSourceEmptyNameMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardDataSourceNameExistsMessage() As String
        Get
            Return ResourceManager.GetString("WizardDataSourceNameExistsMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardDuplicatingColumnNameMessage() As String
        Get
            Return ResourceManager.GetString("WizardDuplicatingColumnNameMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardEmptyStoredProceduresListMessage() As String
        Get
            Return ResourceManager.GetString("WizardEmptyStoredProceduresListMessage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardFinishPageText() As String
        Get
            Return ResourceManager.GetString("WizardFinishPageText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseConnection() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseConnection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseConnection_ChooseExistingConnection() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseConnection_ChooseExistingConnection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseConnection_SpecifyCustomConnection() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseConnection_SpecifyCustomConnection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseConnectionNoChoice() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseConnectionNoChoice", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseDataSourceName() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseDataSourceName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseDSType() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseDSType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseEFConnectionString() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseEFConnectionString", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseEFConnectionString_ChooseConnection() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseEFConnectionString_ChooseConnection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseEFConnectionString_CustomConnection() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseEFConnectionString_CustomConnection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseEFContext() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseEFContext", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseEFDataMember() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseEFDataMember", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseExcelFileDataRange() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseExcelFileDataRange", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseFile() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseFile", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseFileOptions() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseFileOptions", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseFileOptions_Culture() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseFileOptions_Culture", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseFileOptions_DetectAutomatically() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseFileOptions_DetectAutomatically", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseFileOptions_Encoding() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseFileOptions_Encoding", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseFileOptions_FirstRowAsFieldNames() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseFileOptions_FirstRowAsFieldNames", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseFileOptions_NewLineType() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseFileOptions_NewLineType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseFileOptions_Options() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseFileOptions_Options", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseFileOptions_SkipEmptyRows() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseFileOptions_SkipEmptyRows", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseFileOptions_SkipHiddenColumns() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseFileOptions_SkipHiddenColumns", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseFileOptions_SkipHiddenRows() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseFileOptions_SkipHiddenRows", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseFileOptions_TextQualifier() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseFileOptions_TextQualifier", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseFileOptions_TrimBlanks() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseFileOptions_TrimBlanks", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseFileOptions_ValueSeparator() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseFileOptions_ValueSeparator", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseJsonSchema() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseJsonSchema", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseJsonSchema_FieldExists() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseJsonSchema_FieldExists", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseJsonSchema_FieldName() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseJsonSchema_FieldName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseJsonSchema_FieldNameIsEmpty() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseJsonSchema_FieldNameIsEmpty", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseJsonSchema_RootElement() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseJsonSchema_RootElement", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseJsonSchema_Type() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseJsonSchema_Type", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseJsonSource() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseJsonSource", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseJsonSource_Custom() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseJsonSource_Custom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseJsonSource_File() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseJsonSource_File", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseJsonSource_ResultingUri() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseJsonSource_ResultingUri", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseJsonSource_SourceType() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseJsonSource_SourceType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseJsonSource_SourceType_Custom() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseJsonSource_SourceType_Custom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseJsonSource_SourceType_File() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseJsonSource_SourceType_File", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseJsonSource_SourceType_Uri() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseJsonSource_SourceType_Uri", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseJsonSource_URI() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseJsonSource_URI", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseJsonSource_UriPathParametersText() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseJsonSource_UriPathParametersText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseJsonSource_UriQueryParametersText() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseJsonSource_UriQueryParametersText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseObjectAssembly() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseObjectAssembly", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseObjectAssembly_ShowOnlyHighlighted() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseObjectAssembly_ShowOnlyHighlighted", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseObjectBindingMode() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseObjectBindingMode", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseObjectBindingMode_RetrieveData() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseObjectBindingMode_RetrieveData", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseObjectBindingMode_RetrieveDataDescription() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseObjectBindingMode_RetrieveDataDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseObjectBindingMode_RetrieveSchema() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseObjectBindingMode_RetrieveSchema", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseObjectBindingMode_RetrieveSchemaDescription() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseObjectBindingMode_RetrieveSchemaDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseObjectConstructor() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseObjectConstructor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseObjectConstructor_ShowOnlyHighlighted() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseObjectConstructor_ShowOnlyHighlighted", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseObjectMember() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseObjectMember", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseObjectMember_BindToMember() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseObjectMember_BindToMember", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseObjectMember_BindToObject() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseObjectMember_BindToObject", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseObjectMember_ShowOnlyHighlighted() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseObjectMember_ShowOnlyHighlighted", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseObjectType() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseObjectType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseObjectType_ShowOnlyHighlighted() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseObjectType_ShowOnlyHighlighted", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseXPObjectEntityType() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseXPObjectEntityType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseXPObjectSourceConnectionType() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseXPObjectSourceConnectionType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseXPObjectSourceConnectionType_SpecifyConnection() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseXPObjectSourceConnectionType_SpecifyConnection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageChooseXPObjectSourceConnectionType_UseDefaultDataLayer() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseXPObjectSourceConnectionType_UseDefaultDataLayer", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureEFFilters() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureEFFilters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureEFFilters_ChooseEntityPlaceholder() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureEFFilters_ChooseEntityPlaceholder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureEFFilters_EntityColumnName() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureEFFilters_EntityColumnName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureEFFilters_FilterColumnName() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureEFFilters_FilterColumnName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureExcelFileColumns() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureExcelFileColumns", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureExcelFileColumns_ColumnExist() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureExcelFileColumns_ColumnExist", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureExcelFileColumns_ColumnNameEmptyError() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureExcelFileColumns_ColumnNameEmptyError", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureFederatedQueryPage() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureFederatedQueryPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureFederatedQueryPage_EditingIsNotSupported() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureFederatedQueryPage_EditingIsNotSupported", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureFederatedQueryPage_InvalidQuery() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureFederatedQueryPage_InvalidQuery", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureJsonConnection() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureJsonConnection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureJsonConnection_BasicHttpAuthText() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureJsonConnection_BasicHttpAuthText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureJsonConnection_HeaderNameText() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureJsonConnection_HeaderNameText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureJsonConnection_HeaderValueText() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureJsonConnection_HeaderValueText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureJsonConnection_HttpHeadersText() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureJsonConnection_HttpHeadersText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureJsonConnection_ParameterNameText() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureJsonConnection_ParameterNameText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureJsonConnection_ParameterValueText() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureJsonConnection_ParameterValueText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureJsonConnection_PasswordText() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureJsonConnection_PasswordText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureJsonConnection_UsernameText() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureJsonConnection_UsernameText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureMongoDBConnection() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureMongoDBConnection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureMongoDBConnection_AuthenticationDatabase() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureMongoDBConnection_AuthenticationDatabase", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureMongoDBConnection_AuthenticationType() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureMongoDBConnection_AuthenticationType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureMongoDBConnection_AuthenticationType_NamePassword() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureMongoDBConnection_AuthenticationType_NamePassword", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureMongoDBConnection_AuthenticationType_None() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureMongoDBConnection_AuthenticationType_None", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureMongoDBConnection_CanonicalizeHostName() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureMongoDBConnection_CanonicalizeHostName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureMongoDBConnection_EnterConnectionFields() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureMongoDBConnection_EnterConnectionFields", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureMongoDBConnection_IsSRVRecord() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureMongoDBConnection_IsSRVRecord", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureMongoDBConnection_PasteConnectionString() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureMongoDBConnection_PasteConnectionString", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureMongoDBConnection_Principal() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureMongoDBConnection_Principal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureMongoDBConnection_ServiceName() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureMongoDBConnection_ServiceName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureMongoDBQueries() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureMongoDBQueries", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureMongoDBQueries_ChooseCollectionPlaceholder() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureMongoDBQueries_ChooseCollectionPlaceholder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureMongoDBQueries_ChooseDatabasePlaceholder() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureMongoDBQueries_ChooseDatabasePlaceholder", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureMongoDBQueries_CollectionNameColumnName() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureMongoDBQueries_CollectionNameColumnName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureMongoDBQueries_DatabaseNameColumnName() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureMongoDBQueries_DatabaseNameColumnName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureMongoDBQueries_FilterColumnName() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureMongoDBQueries_FilterColumnName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureMongoDBQueries_QueryAlias() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureMongoDBQueries_QueryAlias", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureMultiQuery() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureMultiQuery", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureParameters() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureParameters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureQuery() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureQuery", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureQuery_Query() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureQuery_Query", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureQuery_StoredProcedure() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureQuery_StoredProcedure", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConfigureStoredProcedures() As String
        Get
            Return ResourceManager.GetString("WizardPageConfigureStoredProcedures", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageConnectionProperties() As String
        Get
            Return ResourceManager.GetString("WizardPageConnectionProperties", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageEFConnectionProperties() As String
        Get
            Return ResourceManager.GetString("WizardPageEFConnectionProperties", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageEFConnectionProperties_CustomConnection() As String
        Get
            Return ResourceManager.GetString("WizardPageEFConnectionProperties_CustomConnection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageEFConnectionProperties_DefaultConnection() As String
        Get
            Return ResourceManager.GetString("WizardPageEFConnectionProperties_DefaultConnection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageEFConnectionProperties_SaveToConfig() As String
        Get
            Return ResourceManager.GetString("WizardPageEFConnectionProperties_SaveToConfig", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageMultipleFederatedQueriesPage() As String
        Get
            Return ResourceManager.GetString("WizardPageMultipleFederatedQueriesPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageMultipleFederatedQueriesPage_AddQuery() As String
        Get
            Return ResourceManager.GetString("WizardPageMultipleFederatedQueriesPage_AddQuery", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageObjectConstructorParameters() As String
        Get
            Return ResourceManager.GetString("WizardPageObjectConstructorParameters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageObjectMemberParameters() As String
        Get
            Return ResourceManager.GetString("WizardPageObjectMemberParameters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageSaveConnection() As String
        Get
            Return ResourceManager.GetString("WizardPageSaveConnection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageSaveConnection_ConfirmSaving() As String
        Get
            Return ResourceManager.GetString("WizardPageSaveConnection_ConfirmSaving", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageSaveConnection_SaveConnectionString() As String
        Get
            Return ResourceManager.GetString("WizardPageSaveConnection_SaveConnectionString", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageSaveConnection_SaveCredentials() As String
        Get
            Return ResourceManager.GetString("WizardPageSaveConnection_SaveCredentials", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageSaveConnection_SaveCredentialsQuestion() As String
        Get
            Return ResourceManager.GetString("WizardPageSaveConnection_SaveCredentialsQuestion", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageSaveConnection_SkipSaveCredentials() As String
        Get
            Return ResourceManager.GetString("WizardPageSaveConnection_SkipSaveCredentials", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageSaveJsonConnection_SaveRequestParameters() As String
        Get
            Return ResourceManager.GetString("WizardPageSaveJsonConnection_SaveRequestParameters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageSaveJsonConnection_SaveRequestParametersPrompt() As String
        Get
            Return ResourceManager.GetString("WizardPageSaveJsonConnection_SaveRequestParametersPrompt", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardPageSaveJsonConnection_SkipSaveRequestParameters() As String
        Get
            Return ResourceManager.GetString("WizardPageSaveJsonConnection_SkipSaveRequestParameters", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardTitleDatasource() As String
        Get
            Return ResourceManager.GetString("WizardTitleDatasource", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardTitleODS() As String
        Get
            Return ResourceManager.GetString("WizardTitleODS", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property WizardUnableToLoadMongoDBDriver() As String
        Get
            Return ResourceManager.GetString("WizardUnableToLoadMongoDBDriver", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property XPObjectSource_ConfirmClearProperties() As String
        Get
            Return ResourceManager.GetString("XPObjectSource_ConfirmClearProperties", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property XPObjectSource_ConfirmReplaceProperties() As String
        Get
            Return ResourceManager.GetString("XPObjectSource_ConfirmReplaceProperties", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property XPObjectSource_DataProvidersListMustBeNonEmpty() As String
        Get
            Return ResourceManager.GetString("XPObjectSource_DataProvidersListMustBeNonEmpty", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property XPObjectSource_EntityTypeNotSet() As String
        Get
            Return ResourceManager.GetString("XPObjectSource_EntityTypeNotSet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property XPObjectSourceDesignerVerbClearProperties() As String
        Get
            Return ResourceManager.GetString("XPObjectSourceDesignerVerbClearProperties", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property XPObjectSourceDesignerVerbPopulateProperties() As String
        Get
            Return ResourceManager.GetString("XPObjectSourceDesignerVerbPopulateProperties", resourceCulture)
        End Get
    End Property
End Class
