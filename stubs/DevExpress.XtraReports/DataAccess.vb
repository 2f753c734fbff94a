' Stand-in for the data access layer: connection parameters, SQL data sources whose queries run on the SQLite files the XPO stand-in maps connections to, and a plain filter editor.
Imports System.Xml.Linq
Imports Mono.Data.Sqlite

Namespace DevExpress.DataAccess.ConnectionParameters

    Public MustInherit Class DataConnectionParametersBase
        ''' <summary>The connection string the parameters stand for.</summary>
        Public MustOverride Function GetConnectionString() As String
    End Class

    Public Class CustomStringConnectionParameters
        Inherits DataConnectionParametersBase
        Public Sub New()
        End Sub
        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub
        Public Property ConnectionString As String
        Public Overrides Function GetConnectionString() As String
            Return ConnectionString
        End Function
    End Class

    Public Enum MsSqlAuthorizationType
        Windows = 0
        SqlServer
    End Enum

    Public Class MsSqlConnectionParameters
        Inherits DataConnectionParametersBase
        Public Sub New()
        End Sub
        Public Sub New(serverName As String, databaseName As String, userName As String, password As String, authorizationType As MsSqlAuthorizationType)
            Me.ServerName = serverName
            Me.DatabaseName = databaseName
            Me.UserName = userName
            Me.Password = password
            Me.AuthorizationType = authorizationType
        End Sub
        Public Property ServerName As String
        Public Property DatabaseName As String
        Public Property UserName As String
        Public Property Password As String
        Public Property AuthorizationType As MsSqlAuthorizationType
        Public Overrides Function GetConnectionString() As String
            Dim s = String.Format("data source={0};initial catalog={1};", ServerName, DatabaseName)
            If AuthorizationType = MsSqlAuthorizationType.Windows Then Return s & "integrated security=SSPI;"
            Return s & String.Format("user id={0};password={1};", UserName, Password)
        End Function
    End Class

    Public Class SQLiteConnectionParameters
        Inherits DataConnectionParametersBase
        Public Sub New()
        End Sub
        Public Sub New(fileName As String, password As String)
            Me.FileName = fileName
            Me.Password = password
        End Sub
        Public Property FileName As String
        Public Property Password As String
        ''' <summary>
        ''' Password never reaches the connection string in this stub, unlike the library, which
        ''' hands it to the SQLite provider to open an encrypted file.
        ''' </summary>
        Public Overrides Function GetConnectionString() As String
            Return "XpoProvider=SQLite;Data Source=" & FileName
        End Function
    End Class

    Public Class Access2007ConnectionParameters
        Inherits DataConnectionParametersBase
        Public Sub New()
        End Sub
        Public Sub New(fileName As String, password As String)
            Me.FileName = fileName
            Me.Password = password
        End Sub
        Public Property FileName As String
        Public Property Password As String
        Public Overrides Function GetConnectionString() As String
            Return "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & FileName
        End Function
    End Class

End Namespace

Namespace DevExpress.DataAccess

    Public Class DataConnection
        Public Sub New(name As String, parameters As DevExpress.DataAccess.ConnectionParameters.DataConnectionParametersBase)
            Me.Name = name
            Me.ConnectionParameters = parameters
        End Sub
        Public Property Name As String
        Public Property ConnectionParameters As DevExpress.DataAccess.ConnectionParameters.DataConnectionParametersBase
    End Class

    Public Class ConnectionErrorEventArgs
        Inherits EventArgs
        Public Sub New(connectionName As String, exception As Exception)
            Me.ConnectionName = connectionName
            Me.Exception = exception
        End Sub
        Public ReadOnly Property ConnectionName As String
        Public ReadOnly Property Exception As Exception
        Public Property Handled As Boolean
        Public Property Cancel As Boolean
    End Class

End Namespace

Namespace DevExpress.DataAccess.Wizard.Model
    Public Interface IDataConnection
        ReadOnly Property Name As String
    End Interface
End Namespace

Namespace DevExpress.DataAccess.Wizard.Services
    Public Interface IConnectionStorageService
        ReadOnly Property CanSaveConnection As Boolean
        Function Contains(connectionName As String) As Boolean
        Function GetConnections() As IEnumerable(Of DevExpress.DataAccess.Sql.SqlDataConnection)
        Sub SaveConnection(connectionName As String, connection As DevExpress.DataAccess.Wizard.Model.IDataConnection, saveCredentials As Boolean)
    End Interface
End Namespace

Namespace DevExpress.DataAccess.UI.Wizard
    Public Enum SqlDataProviders
        All = 0
        MsSql
        SQLite
        Access
        Odbc
    End Enum
End Namespace

Namespace DevExpress.DataAccess.Native.Sql

    Public Class ResultColumn
        Inherits PropertyDescriptor

        Private ReadOnly _ordinal As Integer
        Private ReadOnly _type As Type

        Friend Sub New(name As String, type As Type, ordinal As Integer)
            MyBase.New(name, Nothing)
            _type = type
            _ordinal = ordinal
        End Sub

        Public Overrides ReadOnly Property ComponentType As Type = GetType(ResultRow)
        Public Overrides ReadOnly Property IsReadOnly As Boolean = True

        Public Overrides ReadOnly Property PropertyType As Type
            Get
                Return _type
            End Get
        End Property

        Public Overrides Function CanResetValue(component As Object) As Boolean
            Return False
        End Function

        Public Overrides Function GetValue(component As Object) As Object
            Dim row = TryCast(component, ResultRow)
            Return If(row Is Nothing, Nothing, row.Values(_ordinal))
        End Function

        Public Overrides Sub ResetValue(component As Object)
        End Sub

        Public Overrides Sub SetValue(component As Object, value As Object)
            Throw New NotSupportedException()
        End Sub

        Public Overrides Function ShouldSerializeValue(component As Object) As Boolean
            Return False
        End Function
    End Class

    ''' <summary>One row of a query result; its columns read as properties through the table's descriptors.</summary>
    Public Class ResultRow
        Implements ICustomTypeDescriptor

        Friend ReadOnly Table As ResultTableBase
        Public ReadOnly Property Values As Object()

        Friend Sub New(table As ResultTableBase, values As Object())
            Me.Table = table
            Me.Values = values
        End Sub

        Default Public ReadOnly Property Item(column As String) As Object
            Get
                Dim c = Table.Columns.FirstOrDefault(Function(x) String.Equals(x.Name, column, StringComparison.OrdinalIgnoreCase))
                Return If(c Is Nothing, Nothing, c.GetValue(Me))
            End Get
        End Property

        Public Function GetProperties() As PropertyDescriptorCollection Implements ICustomTypeDescriptor.GetProperties
            Return New PropertyDescriptorCollection(Table.Columns.Cast(Of PropertyDescriptor)().ToArray())
        End Function
        Public Function GetProperties(attributes() As Attribute) As PropertyDescriptorCollection Implements ICustomTypeDescriptor.GetProperties
            Return GetProperties()
        End Function
        Public Function GetAttributes() As AttributeCollection Implements ICustomTypeDescriptor.GetAttributes
            Return AttributeCollection.Empty
        End Function
        Public Function GetClassName() As String Implements ICustomTypeDescriptor.GetClassName
            Return NameOf(ResultRow)
        End Function
        Public Function GetComponentName() As String Implements ICustomTypeDescriptor.GetComponentName
            Return Nothing
        End Function
        Public Function GetConverter() As TypeConverter Implements ICustomTypeDescriptor.GetConverter
            Return Nothing
        End Function
        Public Function GetDefaultEvent() As EventDescriptor Implements ICustomTypeDescriptor.GetDefaultEvent
            Return Nothing
        End Function
        Public Function GetDefaultProperty() As PropertyDescriptor Implements ICustomTypeDescriptor.GetDefaultProperty
            Return Nothing
        End Function
        Public Function GetEditor(editorBaseType As Type) As Object Implements ICustomTypeDescriptor.GetEditor
            Return Nothing
        End Function
        Public Function GetEvents() As EventDescriptorCollection Implements ICustomTypeDescriptor.GetEvents
            Return EventDescriptorCollection.Empty
        End Function
        Public Function GetEvents(attributes() As Attribute) As EventDescriptorCollection Implements ICustomTypeDescriptor.GetEvents
            Return EventDescriptorCollection.Empty
        End Function
        Public Function GetPropertyOwner(pd As PropertyDescriptor) As Object Implements ICustomTypeDescriptor.GetPropertyOwner
            Return Me
        End Function
    End Class

    ''' <summary>The rows a query returned, as a bindable list whose properties are the result's columns.</summary>
    Public MustInherit Class ResultTableBase
        Implements IList, ITypedList

        Private ReadOnly _rows As New List(Of ResultRow)

        Public Property Name As String
        Public ReadOnly Property Columns As New List(Of ResultColumn)

        Friend Sub AddRow(values As Object())
            _rows.Add(New ResultRow(Me, values))
        End Sub

        Public ReadOnly Property Count As Integer Implements ICollection.Count
            Get
                Return _rows.Count
            End Get
        End Property

        Default Public Property Item(index As Integer) As Object Implements IList.Item
            Get
                Return _rows(index)
            End Get
            Set(value As Object)
                Throw New NotSupportedException()
            End Set
        End Property

        Public ReadOnly Property IsReadOnly As Boolean Implements IList.IsReadOnly
            Get
                Return True
            End Get
        End Property
        Public ReadOnly Property IsFixedSize As Boolean Implements IList.IsFixedSize
            Get
                Return True
            End Get
        End Property
        Public ReadOnly Property SyncRoot As Object Implements ICollection.SyncRoot
            Get
                Return _rows
            End Get
        End Property
        Public ReadOnly Property IsSynchronized As Boolean Implements ICollection.IsSynchronized
            Get
                Return False
            End Get
        End Property

        Public Function Add(value As Object) As Integer Implements IList.Add
            Throw New NotSupportedException()
        End Function
        Public Sub Clear() Implements IList.Clear
            Throw New NotSupportedException()
        End Sub
        Public Function Contains(value As Object) As Boolean Implements IList.Contains
            Return _rows.Contains(TryCast(value, ResultRow))
        End Function
        Public Function IndexOf(value As Object) As Integer Implements IList.IndexOf
            Return _rows.IndexOf(TryCast(value, ResultRow))
        End Function
        Public Sub Insert(index As Integer, value As Object) Implements IList.Insert
            Throw New NotSupportedException()
        End Sub
        Public Sub Remove(value As Object) Implements IList.Remove
            Throw New NotSupportedException()
        End Sub
        Public Sub RemoveAt(index As Integer) Implements IList.RemoveAt
            Throw New NotSupportedException()
        End Sub
        Public Sub CopyTo(array As Array, index As Integer) Implements ICollection.CopyTo
            CType(_rows, ICollection).CopyTo(array, index)
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _rows.GetEnumerator()
        End Function

        Public Function GetItemProperties(listAccessors() As PropertyDescriptor) As PropertyDescriptorCollection Implements ITypedList.GetItemProperties
            Return New PropertyDescriptorCollection(Columns.Cast(Of PropertyDescriptor)().ToArray())
        End Function

        Public Function GetListName(listAccessors() As PropertyDescriptor) As String Implements ITypedList.GetListName
            Return Name
        End Function
    End Class

End Namespace

Namespace DevExpress.DataAccess.Sql

    Public Class ResultTable
        Inherits DevExpress.DataAccess.Native.Sql.ResultTableBase
    End Class

    Public Class ResultSet
        Implements IEnumerable(Of ResultTable)
        Private ReadOnly _tables As New List(Of ResultTable)

        Friend Sub Clear()
            _tables.Clear()
        End Sub

        Friend Sub Add(table As ResultTable)
            _tables.RemoveAll(Function(t) t.Name = table.Name)
            _tables.Add(table)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _tables.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As ResultTable
            Get
                Return _tables(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As ResultTable
            Get
                Return _tables.FirstOrDefault(Function(t) String.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of ResultTable) Implements IEnumerable(Of ResultTable).GetEnumerator
            Return _tables.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class QueryParameter
        Public Sub New()
        End Sub
        Public Sub New(name As String, type As Type, value As Object)
            Me.Name = name
            Me.Type = type
            Me.Value = value
        End Sub
        Public Property Name As String
        Public Property Type As Type = GetType(String)
        Public Property Value As Object
    End Class

    Public Class QueryParameterList
        Inherits Collection(Of QueryParameter)
        Default Public Overloads ReadOnly Property Item(name As String) As QueryParameter
            Get
                Return Me.FirstOrDefault(Function(p) p.Name = name)
            End Get
        End Property
    End Class

    Public MustInherit Class SqlQuery
        Public Property Name As String
        Public ReadOnly Property Parameters As New QueryParameterList()
        Friend MustOverride Function GetSql() As String
    End Class

    Public Class CustomSqlQuery
        Inherits SqlQuery
        Public Sub New()
        End Sub
        Public Sub New(name As String, sql As String)
            Me.Name = name
            Me.Sql = sql
        End Sub
        Public Property Sql As String
        Friend Overrides Function GetSql() As String
            Return Sql
        End Function
    End Class

    Public Class SqlQueryCollection
        Inherits Collection(Of SqlQuery)
        Default Public Overloads ReadOnly Property Item(name As String) As SqlQuery
            Get
                Return Me.FirstOrDefault(Function(q) q.Name = name)
            End Get
        End Property
        Public Sub AddRange(queries As IEnumerable)
            For Each q As SqlQuery In queries.Cast(Of Object)().ToList()
                Add(q)
            Next
        End Sub
    End Class

    Public Class SqlDataConnection
        Inherits DevExpress.DataAccess.DataConnection
        Implements DevExpress.DataAccess.Wizard.Model.IDataConnection
        Public Sub New(name As String, parameters As DevExpress.DataAccess.ConnectionParameters.DataConnectionParametersBase)
            MyBase.New(name, parameters)
        End Sub
        Private ReadOnly Property Name1 As String Implements DevExpress.DataAccess.Wizard.Model.IDataConnection.Name
            Get
                Return Name
            End Get
        End Property
    End Class

    ''' <summary>The tables of a connection's database.</summary>
    Public Class DBSchema
        Public ReadOnly Property Tables As New List(Of String)
    End Class

    Public Class ConnectionOptions
        Public Property CloseConnection As Boolean = True
        Public Property DbCommandTimeout As Integer? = Nothing
    End Class

    Public Class ConfigureDataConnectionEventArgs
        Inherits EventArgs
        Public Sub New(connectionName As String, parameters As DevExpress.DataAccess.ConnectionParameters.DataConnectionParametersBase)
            Me.ConnectionName = connectionName
            Me.ConnectionParameters = parameters
        End Sub
        Public ReadOnly Property ConnectionName As String
        Public Property ConnectionParameters As DevExpress.DataAccess.ConnectionParameters.DataConnectionParametersBase
    End Class

    Public Class CustomizeFilterExpressionEventArgs
        Inherits EventArgs
        Public Sub New(queryName As String)
            Me.QueryName = queryName
        End Sub
        Public ReadOnly Property QueryName As String
        Public Property FilterExpression As DevExpress.Data.Filtering.CriteriaOperator
    End Class

    Public Class ValidateCustomSqlQueryEventArgs
        Inherits EventArgs
        Public Sub New(query As CustomSqlQuery)
            Me.CustomSqlQuery = query
        End Sub
        Public ReadOnly Property CustomSqlQuery As CustomSqlQuery
        Public Property Valid As Boolean = True
        Public Property ExceptionMessage As String
    End Class

    ''' <summary>Runs its queries on the SQLite file its connection maps to (the same mapping as the XPO stand-in) and keeps the result tables.</summary>
    Public Class SqlDataSource
        Inherits Component

        Public Shared Property AllowCustomSqlQueries As Boolean
        Public Shared Property DisableCustomQueryValidation As Boolean

        Public Sub New()
        End Sub

        Public Sub New(connectionName As String)
            Me.ConnectionName = connectionName
        End Sub

        Public Sub New(connectionParameters As DevExpress.DataAccess.ConnectionParameters.DataConnectionParametersBase)
            Me.ConnectionParameters = connectionParameters
        End Sub

        Public Sub New(connectionName As String, connectionParameters As DevExpress.DataAccess.ConnectionParameters.DataConnectionParametersBase)
            Me.ConnectionName = connectionName
            Me.ConnectionParameters = connectionParameters
        End Sub

        Public Property Name As String
        Public Property ConnectionName As String
        Public Property ConnectionParameters As DevExpress.DataAccess.ConnectionParameters.DataConnectionParametersBase
        Public ReadOnly Property Queries As New SqlQueryCollection()
        Public ReadOnly Property Result As New ResultSet()
        Public ReadOnly Property ConnectionOptions As New ConnectionOptions()

        Public Event ConfigureDataConnection As EventHandler(Of ConfigureDataConnectionEventArgs)
        Public Event ConnectionError As EventHandler(Of DevExpress.DataAccess.ConnectionErrorEventArgs)
        Public Event CustomizeFilterExpression As EventHandler(Of CustomizeFilterExpressionEventArgs)
        Public Event ValidateCustomSqlQuery As EventHandler(Of ValidateCustomSqlQueryEventArgs)

        Public Sub Fill()
            Fill(Queries.Select(Function(q) q.Name).ToArray())
        End Sub

        Public Sub Fill(ParamArray queryNames As String())
            Dim configure As New ConfigureDataConnectionEventArgs(ConnectionName, ConnectionParameters)
            RaiseEvent ConfigureDataConnection(Me, configure)
            Dim parameters = If(configure.ConnectionParameters, ConnectionParameters)
            If parameters Is Nothing Then Throw New InvalidOperationException("The data source has no connection parameters.")
            ' Whatever provider the parameters describe (SQL Server, Access, a custom string),
            ' this stub always opens a local SQLite file found from their connection string,
            ' whereas the library connects through the provider the parameters name.
            Dim file = DevExpress.Xpo.DB.Helpers.ConnectionStrings.SqliteFileOf(parameters.GetConnectionString())
            Dim connection As SqliteConnection
            Try
                connection = New SqliteConnection("Data Source=" & file & ";Version=3;")
                connection.Open()
            Catch ex As Exception When TypeOf ex Is SqliteException OrElse TypeOf ex Is IO.IOException OrElse TypeOf ex Is ArgumentException
                Dim e As New DevExpress.DataAccess.ConnectionErrorEventArgs(ConnectionName, ex)
                RaiseEvent ConnectionError(Me, e)
                If e.Handled OrElse e.Cancel Then Return
                Throw
            End Try
            ' The connection is disposed when Fill ends, whatever
            ' ConnectionOptions.CloseConnection says; in the library, setting it to False keeps
            ' the connection open after filling.
            Using connection
                For Each q In Queries.Where(Function(x) queryNames.Contains(x.Name))
                    Dim custom = TryCast(q, CustomSqlQuery)
                    If custom IsNot Nothing AndAlso Not DisableCustomQueryValidation Then
                        Dim v As New ValidateCustomSqlQueryEventArgs(custom) With {.Valid = AllowCustomSqlQueries}
                        RaiseEvent ValidateCustomSqlQuery(Me, v)
                        If Not v.Valid Then Throw New InvalidOperationException(If(v.ExceptionMessage, "Custom SQL queries are not allowed."))
                    End If
                    ' Handlers get a fresh argument, and any FilterExpression they set is dropped,
                    ' so the query runs unfiltered in this stub, whereas the library applies the
                    ' expression to the query.
                    RaiseEvent CustomizeFilterExpression(Me, New CustomizeFilterExpressionEventArgs(q.Name))
                    Using cmd = connection.CreateCommand()
                        cmd.CommandText = q.GetSql()
                        If ConnectionOptions.DbCommandTimeout.HasValue Then cmd.CommandTimeout = ConnectionOptions.DbCommandTimeout.Value
                        For Each p In q.Parameters
                            cmd.Parameters.Add(New SqliteParameter(If(p.Name.StartsWith("@"), p.Name, "@" & p.Name), If(p.Value, DBNull.Value)))
                        Next
                        Dim table As New ResultTable With {.Name = q.Name}
                        Using reader = cmd.ExecuteReader()
                            For i = 0 To reader.FieldCount - 1
                                table.Columns.Add(New DevExpress.DataAccess.Native.Sql.ResultColumn(reader.GetName(i), reader.GetFieldType(i), i))
                            Next
                            Do While reader.Read()
                                Dim values(reader.FieldCount - 1) As Object
                                reader.GetValues(values)
                                For i = 0 To values.Length - 1
                                    If TypeOf values(i) Is DBNull Then values(i) = Nothing
                                Next
                                table.AddRow(values)
                            Loop
                        End Using
                        Result.Add(table)
                    End Using
                Next
            End Using
        End Sub

        ''' <summary>The data source's settings as XML: connection and queries with their parameters.</summary>
        Public Function SaveToXml() As XElement
            Return ToXml()
        End Function

        Public Sub LoadFromXml(element As XElement)
            Dim d = FromXml(element)
            Name = d.Name
            ConnectionName = d.ConnectionName
            ConnectionParameters = d.ConnectionParameters
            Queries.Clear()
            For Each q In d.Queries.ToList()
                Queries.Add(q)
            Next
        End Sub

        Friend Function ToXml() As XElement
            Return New XElement("SqlDataSource",
                New XAttribute("Name", If(Name, "")),
                New XAttribute("ConnectionName", If(ConnectionName, "")),
                New XAttribute("ConnectionString", If(ConnectionParameters Is Nothing, "", ConnectionParameters.GetConnectionString())),
                Queries.OfType(Of CustomSqlQuery)().Select(Function(q) New XElement("Query",
                    New XAttribute("Name", If(q.Name, "")),
                    New XElement("Sql", If(q.Sql, "")),
                    q.Parameters.Select(Function(p) New XElement("Parameter", New XAttribute("Name", If(p.Name, "")),
                        New XAttribute("Type", If(p.Type, GetType(String)).FullName), New XAttribute("Value", If(p.Value Is Nothing, "", Convert.ToString(p.Value, Globalization.CultureInfo.InvariantCulture))))))))
        End Function

        Friend Shared Function FromXml(e As XElement) As SqlDataSource
            Dim cs = CStr(e.Attribute("ConnectionString"))
            Dim d As New SqlDataSource(CStr(e.Attribute("ConnectionName")), If(String.IsNullOrEmpty(cs), Nothing, New DevExpress.DataAccess.ConnectionParameters.CustomStringConnectionParameters(cs))) With {.Name = CStr(e.Attribute("Name"))}
            For Each q In e.Elements("Query")
                Dim query As New CustomSqlQuery(CStr(q.Attribute("Name")), CStr(q.Element("Sql")))
                For Each p In q.Elements("Parameter")
                    Dim t = If(Type.GetType(CStr(p.Attribute("Type"))), GetType(String))
                    Dim raw = CStr(p.Attribute("Value"))
                    Dim value As Object = Nothing
                    If Not String.IsNullOrEmpty(raw) Then value = If(t Is GetType(Guid), CObj(Guid.Parse(raw)), Convert.ChangeType(raw, t, Globalization.CultureInfo.InvariantCulture))
                    query.Parameters.Add(New QueryParameter(CStr(p.Attribute("Name")), t, value))
                Next
                d.Queries.Add(query)
            Next
            Return d
        End Function
    End Class

End Namespace

Namespace DevExpress.DataAccess.UI

    ''' <summary>A plain filter editor: the criteria text in a box, read back as FilterString or as a parsed criterion.</summary>
    Public Class FilterEditorControl
        Inherits UserControl

        ''' <summary>
        ''' The filter is edited here as raw criteria text in one box, whereas the library's filter
        ''' editor builds it as a tree of conditions.
        ''' </summary>
        Private ReadOnly _box As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True}

        Public Event FilterStringChanged As EventHandler

        Public Sub New()
            Controls.Add(_box)
            AddHandler _box.TextChanged, Sub() RaiseEvent FilterStringChanged(Me, EventArgs.Empty)
        End Sub

        <Bindable(True)>
        Public Property FilterString As String
            Get
                Return _box.Text
            End Get
            Set(value As String)
                _box.Text = If(value, "")
            End Set
        End Property

        Public Property FilterCriteria As DevExpress.Data.Filtering.CriteriaOperator
            Get
                Return DevExpress.Data.Filtering.CriteriaOperator.TryParse(FilterString)
            End Get
            Set(value As DevExpress.Data.Filtering.CriteriaOperator)
                FilterString = If(value Is Nothing, "", value.ToString())
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return _box.ReadOnly
            End Get
            Set(value As Boolean)
                _box.ReadOnly = value
            End Set
        End Property

        ''' <summary>
        ''' These display options are only stored and change nothing in this stub, unlike the
        ''' library's filter editor, where they govern its icons, menus, column order, view mode and
        ''' aggregate editing.
        ''' </summary>
        Public Property ShowGroupCommandsIcon As Boolean
        Public Property ShowOperandTypeIcon As Boolean
        Public Property SortFilterColumns As Boolean
        Public Property UseMenuForOperandsAndOperators As Boolean
        Public Property ViewMode As DevExpress.XtraEditors.FilterEditorViewMode
        Public Property AllowAggregateEditing As DevExpress.XtraEditors.FilterControlAllowAggregateEditing
    End Class

End Namespace

Namespace DevExpress.DataAccess.UI.Sql

    Public Class QueryBuilderEditQueryContext
    End Class

    Public Class QueryBuilderRunner
        Public Sub New(dbSchema As DevExpress.DataAccess.Sql.DBSchema, connection As DevExpress.DataAccess.Sql.SqlDataConnection, context As QueryBuilderEditQueryContext)
            Me.DbSchema = dbSchema
            Me.Connection = connection
            Me.Context = context
        End Sub
        Public ReadOnly Property DbSchema As DevExpress.DataAccess.Sql.DBSchema
        Public ReadOnly Property Connection As DevExpress.DataAccess.Sql.SqlDataConnection
        Public ReadOnly Property Context As QueryBuilderEditQueryContext
    End Class

    ''' <summary>The plain stand-in has no query builder: it asks for the query's SQL text in a small window.</summary>
    Public NotInheritable Class SqlDataSourceUIHelper
        ''' <summary>
        ''' Here context and runnerFactory are never used and no schema is shown; the query is typed
        ''' as plain SQL, whereas the library opens its visual query builder on the connection's
        ''' tables.
        ''' </summary>
        Public Shared Function AddQueryWithQueryBuilder(dataSource As DevExpress.DataAccess.Sql.SqlDataSource, Optional context As QueryBuilderEditQueryContext = Nothing,
                                                        Optional runnerFactory As Func(Of DevExpress.DataAccess.Sql.DBSchema, DevExpress.DataAccess.Sql.SqlDataConnection, QueryBuilderEditQueryContext, QueryBuilderRunner) = Nothing) As Boolean
            Using f As New Form With {.Text = If(DevExpress.DataAccess.Localization.DataAccessLocalizer.Active.GetLocalizedString(DevExpress.DataAccess.Localization.DataAccessStringId.QueryBuilderCaption), "SQL"), .Width = 600, .Height = 400, .StartPosition = FormStartPosition.CenterParent}
                Dim box As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True}
                Dim ok As New Button With {.Text = If(DevExpress.DataAccess.UI.Localization.DataAccessUILocalizer.Active.GetLocalizedString(DevExpress.DataAccess.UI.Localization.DataAccessUIStringId.QueryBuilderOkButton), "OK"), .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
                f.Controls.Add(box)
                f.Controls.Add(ok)
                f.AcceptButton = ok
                If f.ShowDialog() <> DialogResult.OK OrElse String.IsNullOrWhiteSpace(box.Text) Then Return False
                dataSource.Queries.Add(New DevExpress.DataAccess.Sql.CustomSqlQuery("Query" & (dataSource.Queries.Count + 1), box.Text))
                Return True
            End Using
        End Function
    End Class

End Namespace
