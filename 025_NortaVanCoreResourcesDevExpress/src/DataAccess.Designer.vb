
'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class DataAccess
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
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
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.DataAccess", GetType(DataAccess).Assembly)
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
    
    Public Shared ReadOnly Property AggregateQueryInvalidSortingValidationException() As String
        Get
            Return ResourceManager.GetString("AggregateQueryInvalidSortingValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property AggregationWithoutAliasValidationException() As String
        Get
            Return ResourceManager.GetString("AggregationWithoutAliasValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CircularRelationsValidationException() As String
        Get
            Return ResourceManager.GetString("CircularRelationsValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ColumnNotInSchemaValidationException() As String
        Get
            Return ResourceManager.GetString("ColumnNotInSchemaValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ColumnNullValidationException() As String
        Get
            Return ResourceManager.GetString("ColumnNullValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ConfigureMultiQueryPage_QueryCategory() As String
        Get
            Return ResourceManager.GetString("ConfigureMultiQueryPage_QueryCategory", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ConfigureMultiQueryPage_SpCategory() As String
        Get
            Return ResourceManager.GetString("ConfigureMultiQueryPage_SpCategory", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ConfigureMultiQueryPage_TableCategory() As String
        Get
            Return ResourceManager.GetString("ConfigureMultiQueryPage_TableCategory", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ConfigureMultiQueryPage_ValidateRelationError() As String
        Get
            Return ResourceManager.GetString("ConfigureMultiQueryPage_ValidateRelationError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ConfigureMultiQueryPage_ViewCategory() As String
        Get
            Return ResourceManager.GetString("ConfigureMultiQueryPage_ViewCategory", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ConfigureQueryPage_CustomSqlWillBeLost() As String
        Get
            Return ResourceManager.GetString("ConfigureQueryPage_CustomSqlWillBeLost", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ConnectingToDatabaseCaption() As String
        Get
            Return ResourceManager.GetString("ConnectingToDatabaseCaption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ConnectingToDatabaseMessage() As String
        Get
            Return ResourceManager.GetString("ConnectingToDatabaseMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ConnectionAborted_ExceptionMessage() As String
        Get
            Return ResourceManager.GetString("ConnectionAborted_ExceptionMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ConnectionNotFoundInConfig_ExceptionMessage() As String
        Get
            Return ResourceManager.GetString("ConnectionNotFoundInConfig_ExceptionMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ConnectionNotSpecified_ExceptionMessage() As String
        Get
            Return ResourceManager.GetString("ConnectionNotSpecified_ExceptionMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ConnectionPropertiesPage_ProviderNotSupported() As String
        Get
            Return ResourceManager.GetString("ConnectionPropertiesPage_ProviderNotSupported", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ConnectionStringPostfixAppConfig() As String
        Get
            Return ResourceManager.GetString("ConnectionStringPostfixAppConfig", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ConnectionStringPostfixServerExplorer() As String
        Get
            Return ResourceManager.GetString("ConnectionStringPostfixServerExplorer", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomExpressionWithAmbiguousColumnValidationException() As String
        Get
            Return ResourceManager.GetString("CustomExpressionWithAmbiguousColumnValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomExpressionWithColumnOfMissingTableValidationException() As String
        Get
            Return ResourceManager.GetString("CustomExpressionWithColumnOfMissingTableValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomExpressionWithMissingInSchemaColumnValidationException() As String
        Get
            Return ResourceManager.GetString("CustomExpressionWithMissingInSchemaColumnValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomExpressionWithMissingParameterValidationException() As String
        Get
            Return ResourceManager.GetString("CustomExpressionWithMissingParameterValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CustomSqlQueryValidationException() As String
        Get
            Return ResourceManager.GetString("CustomSqlQueryValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DatabaseConnectionExceptionMessage() As String
        Get
            Return ResourceManager.GetString("DatabaseConnectionExceptionMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DatabaseConnectionExceptionStringId() As String
        Get
            Return ResourceManager.GetString("DatabaseConnectionExceptionStringId", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DataSourceFillExceptionMessage() As String
        Get
            Return ResourceManager.GetString("DataSourceFillExceptionMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DefaultNameDataSource() As String
        Get
            Return ResourceManager.GetString("DefaultNameDataSource", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DefaultNameParameter() As String
        Get
            Return ResourceManager.GetString("DefaultNameParameter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DuplicatingColumnNamesValidationException() As String
        Get
            Return ResourceManager.GetString("DuplicatingColumnNamesValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property DuplicatingTableNamesValidationException() As String
        Get
            Return ResourceManager.GetString("DuplicatingTableNamesValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EFFilterControl_EmptyFilterString() As String
        Get
            Return ResourceManager.GetString("EFFilterControl_EmptyFilterString", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property EmptyColumnAliasPattern() As String
        Get
            Return ResourceManager.GetString("EmptyColumnAliasPattern", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExcelDataSource_FileNotFoundMessage() As String
        Get
            Return ResourceManager.GetString("ExcelDataSource_FileNotFoundMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExcelDataSource_SchemaLoadingText() As String
        Get
            Return ResourceManager.GetString("ExcelDataSource_SchemaLoadingText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExcelDataSource_WorksheetIndexNotFoundMessage() As String
        Get
            Return ResourceManager.GetString("ExcelDataSource_WorksheetIndexNotFoundMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExcelDataSource_WorksheetNotFoundMessage() As String
        Get
            Return ResourceManager.GetString("ExcelDataSource_WorksheetNotFoundMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExcelEncryptedFileException_EncryptionTypeNotSupported() As String
        Get
            Return ResourceManager.GetString("ExcelEncryptedFileException_EncryptionTypeNotSupported", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExcelEncryptedFileException_PasswordRequired() As String
        Get
            Return ResourceManager.GetString("ExcelEncryptedFileException_PasswordRequired", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExcelEncryptedFileException_WrongPassword() As String
        Get
            Return ResourceManager.GetString("ExcelEncryptedFileException_WrongPassword", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExcelInvalidFileException_BIFF5Format() As String
        Get
            Return ResourceManager.GetString("ExcelInvalidFileException_BIFF5Format", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExcelInvalidFileException_CorruptedFile() As String
        Get
            Return ResourceManager.GetString("ExcelInvalidFileException_CorruptedFile", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExcelInvalidFileException_WrongFormat() As String
        Get
            Return ResourceManager.GetString("ExcelInvalidFileException_WrongFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExcelWizard_ValueSeparator_Comma() As String
        Get
            Return ResourceManager.GetString("ExcelWizard_ValueSeparator_Comma", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExcelWizard_ValueSeparator_Semicolon() As String
        Get
            Return ResourceManager.GetString("ExcelWizard_ValueSeparator_Semicolon", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExcelWizard_ValueSeparator_Space() As String
        Get
            Return ResourceManager.GetString("ExcelWizard_ValueSeparator_Space", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExcelWizard_ValueSeparator_Tab() As String
        Get
            Return ResourceManager.GetString("ExcelWizard_ValueSeparator_Tab", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_Caption() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_DocumentationCategory_ColumnDescriptionFormat() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_DocumentationCategory_ColumnDescriptionFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_DocumentationCategory_Columns() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_DocumentationCategory_Columns", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_DocumentationCategory_Columns_Tooltip() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_DocumentationCategory_Columns_Tooltip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_DocumentationCategory_Constants() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_DocumentationCategory_Constants", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_DocumentationCategory_Constants_Tooltip() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_DocumentationCategory_Constants_Tooltip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_DocumentationCategory_Custom() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_DocumentationCategory_Custom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_DocumentationCategory_Functions() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_DocumentationCategory_Functions", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_DocumentationCategory_Functions_Tooltip() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_DocumentationCategory_Functions_Tooltip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_DocumentationCategory_Operators() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_DocumentationCategory_Operators", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_DocumentationCategory_Operators_Tooltip() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_DocumentationCategory_Operators_Tooltip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_DocumentationCategory_Parameters() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_DocumentationCategory_Parameters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_DocumentationCategory_Parameters_Tooltip() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_DocumentationCategory_Parameters_Tooltip", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_EmptyExpression() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_EmptyExpression", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_FunctionCategory_Aggregate() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_FunctionCategory_Aggregate", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_FunctionCategory_DateTime() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_FunctionCategory_DateTime", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_FunctionCategory_Logical() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_FunctionCategory_Logical", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_FunctionCategory_Math() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_FunctionCategory_Math", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_FunctionCategory_Text() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_FunctionCategory_Text", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_InvalidColumn() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_InvalidColumn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_InvalidCustomFunction() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_InvalidCustomFunction", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_InvalidExpression() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_InvalidExpression", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_InvalidParameter() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_InvalidParameter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionEditor_NotSupportedAggregateFunction() As String
        Get
            Return ResourceManager.GetString("ExpressionEditor_NotSupportedAggregateFunction", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionNullValidationException() As String
        Get
            Return ResourceManager.GetString("ExpressionNullValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ExpressionStringNullValidationException() As String
        Get
            Return ResourceManager.GetString("ExpressionStringNullValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_ColumnNotExistInTableValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_ColumnNotExistInTableValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_ColumnTableNotExistValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_ColumnTableNotExistValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_ConditionAmbiguousColumnNameValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_ConditionAmbiguousColumnNameValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_ConditionColumnMissingInTableValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_ConditionColumnMissingInTableValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_ConditionColumnNotExistValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_ConditionColumnNotExistValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_DuplicatedExpressionNamesValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_DuplicatedExpressionNamesValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_DuplicateSourceNameErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_DuplicateSourceNameErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_EmptySourceNameErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_EmptySourceNameErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_ExpressionAmbiguousColumnNameValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_ExpressionAmbiguousColumnNameValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_ExpressionColumnMissingInTableValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_ExpressionColumnMissingInTableValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_ExpressionColumnNotExistValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_ExpressionColumnNotExistValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_ExpressionNodeNullValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_ExpressionNodeNullValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_FilterAmbiguousColumnNameValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_FilterAmbiguousColumnNameValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_FilterColumnMissingInTableValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_FilterColumnMissingInTableValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_FilterColumnNotExistValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_FilterColumnNotExistValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_NestedFederatedDataSourceErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_NestedFederatedDataSourceErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_NodeExpressionNameNullValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_NodeExpressionNameNullValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_NodeIsNotUniqueValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_NodeIsNotUniqueValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_NodeWithoutExpressionValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_NodeWithoutExpressionValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_RootNullValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_RootNullValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_SourceNullValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_SourceNullValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_TransformationDuplicatedColumnNamesValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_TransformationDuplicatedColumnNamesValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_TransformationNodeWithoutRuleValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_TransformationNodeWithoutRuleValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_UnionWithDifferentColumnTypesErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_UnionWithDifferentColumnTypesErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_UnionWithDifferentNumberOfColumnsErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_UnionWithDifferentNumberOfColumnsErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Federation_UnionWithNoElementsValidationErrorMessage() As String
        Get
            Return ResourceManager.GetString("Federation_UnionWithNoElementsValidationErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FileNameFilter_AllFormats() As String
        Get
            Return ResourceManager.GetString("FileNameFilter_AllFormats", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FileNameFilter_CSV() As String
        Get
            Return ResourceManager.GetString("FileNameFilter_CSV", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FileNameFilter_Excel() As String
        Get
            Return ResourceManager.GetString("FileNameFilter_Excel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterByAmbiguousColumnValidationException() As String
        Get
            Return ResourceManager.GetString("FilterByAmbiguousColumnValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterByColumnOfMissingTableValidationException() As String
        Get
            Return ResourceManager.GetString("FilterByColumnOfMissingTableValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterByMissingInSchemaColumnValidationException() As String
        Get
            Return ResourceManager.GetString("FilterByMissingInSchemaColumnValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterByMissingParameterValidationException() As String
        Get
            Return ResourceManager.GetString("FilterByMissingParameterValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FilterEditor_TreeCreationError() As String
        Get
            Return ResourceManager.GetString("FilterEditor_TreeCreationError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GatheringTypesPanelText() As String
        Get
            Return ResourceManager.GetString("GatheringTypesPanelText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupByAggregateColumnValidationException() As String
        Get
            Return ResourceManager.GetString("GroupByAggregateColumnValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupByWithoutAggregateValidationException() As String
        Get
            Return ResourceManager.GetString("GroupByWithoutAggregateValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupFilterStringEditorNoGroups() As String
        Get
            Return ResourceManager.GetString("GroupFilterStringEditorNoGroups", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property GroupNullValidationException() As String
        Get
            Return ResourceManager.GetString("GroupNullValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HavingWithoutGroupByValidationException() As String
        Get
            Return ResourceManager.GetString("HavingWithoutGroupByValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property IncompleteRelationValidationException() As String
        Get
            Return ResourceManager.GetString("IncompleteRelationValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property IntegerDivisionValidationMessage() As String
        Get
            Return ResourceManager.GetString("IntegerDivisionValidationMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property InvalidExpressionStringValidationException() As String
        Get
            Return ResourceManager.GetString("InvalidExpressionStringValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property InvalidPortErrorMessage() As String
        Get
            Return ResourceManager.GetString("InvalidPortErrorMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LoadingDataPanelText() As String
        Get
            Return ResourceManager.GetString("LoadingDataPanelText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LoadingDataSourcePanelCounter() As String
        Get
            Return ResourceManager.GetString("LoadingDataSourcePanelCounter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property LoadingDataSourcePanelText() As String
        Get
            Return ResourceManager.GetString("LoadingDataSourcePanelText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MessageCannotCreateSelectStatement() As String
        Get
            Return ResourceManager.GetString("MessageCannotCreateSelectStatement", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MessageCannotLoadCustomAssembly() As String
        Get
            Return ResourceManager.GetString("MessageCannotLoadCustomAssembly", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MessageCannotOpenDatabase() As String
        Get
            Return ResourceManager.GetString("MessageCannotOpenDatabase", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MessageCannotRebuildSchema() As String
        Get
            Return ResourceManager.GetString("MessageCannotRebuildSchema", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MessageDuplicateItem() As String
        Get
            Return ResourceManager.GetString("MessageDuplicateItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MessageDuplicateItemName() As String
        Get
            Return ResourceManager.GetString("MessageDuplicateItemName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MessageDuplicateQueryName() As String
        Get
            Return ResourceManager.GetString("MessageDuplicateQueryName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MessageEmptyQueryName() As String
        Get
            Return ResourceManager.GetString("MessageEmptyQueryName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MessageInvalidItemName() As String
        Get
            Return ResourceManager.GetString("MessageInvalidItemName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MessageNonexistentColumn() As String
        Get
            Return ResourceManager.GetString("MessageNonexistentColumn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MessageNonexistentQuery() As String
        Get
            Return ResourceManager.GetString("MessageNonexistentQuery", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MessageNullItem() As String
        Get
            Return ResourceManager.GetString("MessageNullItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MessageWrongCharacterItemName() As String
        Get
            Return ResourceManager.GetString("MessageWrongCharacterItemName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MessageWrongCharacterParameterName() As String
        Get
            Return ResourceManager.GetString("MessageWrongCharacterParameterName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MongoDB_DuplicateQueryNameMessage() As String
        Get
            Return ResourceManager.GetString("MongoDB_DuplicateQueryNameMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MongoDB_InvalidCollectionName() As String
        Get
            Return ResourceManager.GetString("MongoDB_InvalidCollectionName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MongoDB_InvalidDatabaseName() As String
        Get
            Return ResourceManager.GetString("MongoDB_InvalidDatabaseName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MongoDB_NoQueriesMessage() As String
        Get
            Return ResourceManager.GetString("MongoDB_NoQueriesMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MongoDB_QueryExecutionException() As String
        Get
            Return ResourceManager.GetString("MongoDB_QueryExecutionException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property NegativeTopSkipValidationException() As String
        Get
            Return ResourceManager.GetString("NegativeTopSkipValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property NoColumnsValidationException() As String
        Get
            Return ResourceManager.GetString("NoColumnsValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property NoRelationColumnsValidationException() As String
        Get
            Return ResourceManager.GetString("NoRelationColumnsValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property NoTablesValidationException() As String
        Get
            Return ResourceManager.GetString("NoTablesValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property NoXpoProviderStringId() As String
        Get
            Return ResourceManager.GetString("NoXpoProviderStringId", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ObjectDataSourceLoadingWarningMessage() As String
        Get
            Return ResourceManager.GetString("ObjectDataSourceLoadingWarningMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ObjectDataSourceWizard_CannotGetPropertiesForThisMethodReturnType() As String
        Get
            Return ResourceManager.GetString("ObjectDataSourceWizard_CannotGetPropertiesForThisMethodReturnType", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ObjectDataSourceWizard_CannotGetTypeProperties() As String
        Get
            Return ResourceManager.GetString("ObjectDataSourceWizard_CannotGetTypeProperties", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ODSErrorMissingMember() As String
        Get
            Return ResourceManager.GetString("ODSErrorMissingMember", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ODSWizardErrorExceptionInCtor() As String
        Get
            Return ResourceManager.GetString("ODSWizardErrorExceptionInCtor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ODSWizardErrorExceptionInGetItemProperties() As String
        Get
            Return ResourceManager.GetString("ODSWizardErrorExceptionInGetItemProperties", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ODSWizardErrorNoDefaultCtor() As String
        Get
            Return ResourceManager.GetString("ODSWizardErrorNoDefaultCtor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ODSWizardErrorStaticValue() As String
        Get
            Return ResourceManager.GetString("ODSWizardErrorStaticValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ParameterlessConstructor() As String
        Get
            Return ResourceManager.GetString("ParameterlessConstructor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ParameterListEmpty() As String
        Get
            Return ResourceManager.GetString("ParameterListEmpty", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ParameterListNull() As String
        Get
            Return ResourceManager.GetString("ParameterListNull", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PartialAggregationValidationException() As String
        Get
            Return ResourceManager.GetString("PartialAggregationValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PositiveIntegerError() As String
        Get
            Return ResourceManager.GetString("PositiveIntegerError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PropertyGridBehaviorCategoryName() As String
        Get
            Return ResourceManager.GetString("PropertyGridBehaviorCategoryName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PropertyGridConnectionCategoryName() As String
        Get
            Return ResourceManager.GetString("PropertyGridConnectionCategoryName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PropertyGridDataCategoryName() As String
        Get
            Return ResourceManager.GetString("PropertyGridDataCategoryName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property PropertyGridDesignCategoryName() As String
        Get
            Return ResourceManager.GetString("PropertyGridDesignCategoryName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ProviderNotSupportedException() As String
        Get
            Return ResourceManager.GetString("ProviderNotSupportedException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ProviderNotSupportedFeatureExceptionHeader() As String
        Get
            Return ResourceManager.GetString("ProviderNotSupportedFeatureExceptionHeader", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ProviderNotSupportedFeatureParametersInSelect() As String
        Get
            Return ResourceManager.GetString("ProviderNotSupportedFeatureParametersInSelect", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ProviderNotSupportedLabel() As String
        Get
            Return ResourceManager.GetString("ProviderNotSupportedLabel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueriesFailedToExecute_ExceptionMessage() As String
        Get
            Return ResourceManager.GetString("QueriesFailedToExecute_ExceptionMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueriesFailedToValidate_ExceptionMessage() As String
        Get
            Return ResourceManager.GetString("QueriesFailedToValidate_ExceptionMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueryBuilder_AllColumns() As String
        Get
            Return ResourceManager.GetString("QueryBuilder_AllColumns", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueryBuilder_AllTables() As String
        Get
            Return ResourceManager.GetString("QueryBuilder_AllTables", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueryBuilder_RowCount() As String
        Get
            Return ResourceManager.GetString("QueryBuilder_RowCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueryBuilderAliasAlreadyExists() As String
        Get
            Return ResourceManager.GetString("QueryBuilderAliasAlreadyExists", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueryBuilderCanJoin() As String
        Get
            Return ResourceManager.GetString("QueryBuilderCanJoin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueryBuilderInvalidFilter() As String
        Get
            Return ResourceManager.GetString("QueryBuilderInvalidFilter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueryBuilderJoinEditorMissingData() As String
        Get
            Return ResourceManager.GetString("QueryBuilderJoinEditorMissingData", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueryBuilderJoinedOn() As String
        Get
            Return ResourceManager.GetString("QueryBuilderJoinedOn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueryBuilderNoRules() As String
        Get
            Return ResourceManager.GetString("QueryBuilderNoRules", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueryBuilderNoTablesAndViews() As String
        Get
            Return ResourceManager.GetString("QueryBuilderNoTablesAndViews", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueryBuilderNoTablesSelected() As String
        Get
            Return ResourceManager.GetString("QueryBuilderNoTablesSelected", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueryBuilderNothingSelected() As String
        Get
            Return ResourceManager.GetString("QueryBuilderNothingSelected", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueryDesignerJoinExpressionElementSeparator() As String
        Get
            Return ResourceManager.GetString("QueryDesignerJoinExpressionElementSeparator", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueryDesignerJoinExpressionPattern() As String
        Get
            Return ResourceManager.GetString("QueryDesignerJoinExpressionPattern", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueryDesignerJoinTooltipPattern() As String
        Get
            Return ResourceManager.GetString("QueryDesignerJoinTooltipPattern", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueryPropertyGridCommonCategoryName() As String
        Get
            Return ResourceManager.GetString("QueryPropertyGridCommonCategoryName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueryPropertyGridCustomSqlCategoryName() As String
        Get
            Return ResourceManager.GetString("QueryPropertyGridCustomSqlCategoryName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueryPropertyGridStoredProcCategoryName() As String
        Get
            Return ResourceManager.GetString("QueryPropertyGridStoredProcCategoryName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property QueryPropertyGridTableSelectionCategoryName() As String
        Get
            Return ResourceManager.GetString("QueryPropertyGridTableSelectionCategoryName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RebuildResultSchemaWaitFormText() As String
        Get
            Return ResourceManager.GetString("RebuildResultSchemaWaitFormText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RelationColumnNotInSchemaValidationException() As String
        Get
            Return ResourceManager.GetString("RelationColumnNotInSchemaValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RelationColumnNullValidationException() As String
        Get
            Return ResourceManager.GetString("RelationColumnNullValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RelationEditorRelationTypeInnerJoin() As String
        Get
            Return ResourceManager.GetString("RelationEditorRelationTypeInnerJoin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RelationEditorRelationTypeLeftOuterJoin() As String
        Get
            Return ResourceManager.GetString("RelationEditorRelationTypeLeftOuterJoin", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RelationEditorRelationTypeMasterDetail() As String
        Get
            Return ResourceManager.GetString("RelationEditorRelationTypeMasterDetail", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RelationException() As String
        Get
            Return ResourceManager.GetString("RelationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RelationNullValidationException() As String
        Get
            Return ResourceManager.GetString("RelationNullValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RelationTableNotSelectedValidationException() As String
        Get
            Return ResourceManager.GetString("RelationTableNotSelectedValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ResultRelation_ColumnNotFoundError() As String
        Get
            Return ResourceManager.GetString("ResultRelation_ColumnNotFoundError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RunExpressionEditor() As String
        Get
            Return ResourceManager.GetString("RunExpressionEditor", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SchemaDiscoveryMaxItemCountExceptionMessage() As String
        Get
            Return ResourceManager.GetString("SchemaDiscoveryMaxItemCountExceptionMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SkipWithoutSortingPropertyGridError() As String
        Get
            Return ResourceManager.GetString("SkipWithoutSortingPropertyGridError", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SkipWithoutSortingValidationException() As String
        Get
            Return ResourceManager.GetString("SkipWithoutSortingValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SkipWithoutSortingWebValidationException() As String
        Get
            Return ResourceManager.GetString("SkipWithoutSortingWebValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SortByAggregateColumnValidationException() As String
        Get
            Return ResourceManager.GetString("SortByAggregateColumnValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SortingBySameColumnTwiceValidationException() As String
        Get
            Return ResourceManager.GetString("SortingBySameColumnTwiceValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SortingNullValidationException() As String
        Get
            Return ResourceManager.GetString("SortingNullValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SqlExecutionException() As String
        Get
            Return ResourceManager.GetString("SqlExecutionException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SqlExecutionException_WithParameters() As String
        Get
            Return ResourceManager.GetString("SqlExecutionException_WithParameters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SqlQueryExecutionException() As String
        Get
            Return ResourceManager.GetString("SqlQueryExecutionException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property SqlStringEmptyValidationException() As String
        Get
            Return ResourceManager.GetString("SqlStringEmptyValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property StoredProcedureParameterTypeValidationException() As String
        Get
            Return ResourceManager.GetString("StoredProcedureParameterTypeValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property StoredProcNameNullValidationException() As String
        Get
            Return ResourceManager.GetString("StoredProcNameNullValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property StoredProcNotInSchemaValidationException() As String
        Get
            Return ResourceManager.GetString("StoredProcNotInSchemaValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property StoredProcParamCountValidationException() As String
        Get
            Return ResourceManager.GetString("StoredProcParamCountValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property StoredProcParamNameValidationException() As String
        Get
            Return ResourceManager.GetString("StoredProcParamNameValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property StoredProcParamNullValidationException() As String
        Get
            Return ResourceManager.GetString("StoredProcParamNullValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property StoredProcParamTypeValidationException() As String
        Get
            Return ResourceManager.GetString("StoredProcParamTypeValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TableNotInSchemaValidationException() As String
        Get
            Return ResourceManager.GetString("TableNotInSchemaValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TableNotSelectedValidationException() As String
        Get
            Return ResourceManager.GetString("TableNotSelectedValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TableNullValidationException() As String
        Get
            Return ResourceManager.GetString("TableNullValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property TablesNotRelatedValidationException() As String
        Get
            Return ResourceManager.GetString("TablesNotRelatedValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Type_Byte() As String
        Get
            Return ResourceManager.GetString("Type_Byte", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Type_ByteArray() As String
        Get
            Return ResourceManager.GetString("Type_ByteArray", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Type_Char() As String
        Get
            Return ResourceManager.GetString("Type_Char", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Type_Object() As String
        Get
            Return ResourceManager.GetString("Type_Object", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Type_SByte() As String
        Get
            Return ResourceManager.GetString("Type_SByte", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Type_TimeSpan() As String
        Get
            Return ResourceManager.GetString("Type_TimeSpan", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Type_UInt() As String
        Get
            Return ResourceManager.GetString("Type_UInt", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Type_ULong() As String
        Get
            Return ResourceManager.GetString("Type_ULong", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property Type_UShort() As String
        Get
            Return ResourceManager.GetString("Type_UShort", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UnknownType() As String
        Get
            Return ResourceManager.GetString("UnknownType", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UnnamedColumnValidationException() As String
        Get
            Return ResourceManager.GetString("UnnamedColumnValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property UnnamedTableValidationException() As String
        Get
            Return ResourceManager.GetString("UnnamedTableValidationException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WizardAssemblyLoadingDisallowed() As String
        Get
            Return ResourceManager.GetString("WizardAssemblyLoadingDisallowed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WizardCustomConnectionString() As String
        Get
            Return ResourceManager.GetString("WizardCustomConnectionString", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WizardDataConnectionNameExistsMessage() As String
        Get
            Return ResourceManager.GetString("WizardDataConnectionNameExistsMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WizardEmptyConnectionNameMessage() As String
        Get
            Return ResourceManager.GetString("WizardEmptyConnectionNameMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WizardNoEFDataContextsMessage() As String
        Get
            Return ResourceManager.GetString("WizardNoEFDataContextsMessage", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WizardPageChooseJsonSchema_EmptySelection() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseJsonSchema_EmptySelection", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WizardPageChooseJsonSource_DataLocationMismatch() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseJsonSource_DataLocationMismatch", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property WizardPageChooseJsonSource_UnknownFormat() As String
        Get
            Return ResourceManager.GetString("WizardPageChooseJsonSource_UnknownFormat", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property XmlFileStrategy_FileNameFilter() As String
        Get
            Return ResourceManager.GetString("XmlFileStrategy_FileNameFilter", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property XmlProviderNotSupportedFeatureException() As String
        Get
            Return ResourceManager.GetString("XmlProviderNotSupportedFeatureException", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property XmlProviderNotSupportedLabel() As String
        Get
            Return ResourceManager.GetString("XmlProviderNotSupportedLabel", resourceCulture)
        End Get
    End Property
End Class
