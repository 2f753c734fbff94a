' Shows the recipients of an SMS campaign in a DevExpress grid by running the campaign's SQL query
' through an XPO unit of work. Each Assign overload picks or builds the campaign, swaps in a fresh
' unit of work, fills the SMS and Viber message editors and calls LoadData. LoadData reads the
' query's metadata result set to build one unbound column per result column, each tagged with its
' position. It then binds the grid to a dictionary of data rows keyed by their first value. The
' CustomUnboundColumnData handler pulls each cell from its row by that tagged position, and a
' column-header menu can edit the view or save its layout to a file tied to the campaign.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Utils.Layout
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports NortaVan.Core.Resources
Imports NortaVan.Data.Controler.dbHelper
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Utils.DevX

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraSplashScreen

Public Class uc_sms_list
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    Private _uow As Data.BaseObjects.oUnitOfWork
    Private _Campain As Data.PersistentObjects.Model.SmsCampain
    Private _Parameters As Structures.ParamPair()
    ''' <summary>
    ''' Data rows from the query, keyed by each row's first value; rows with a null first value are
    ''' dropped and only the first row per key is kept, so the grid shows one line per key.
    ''' </summary>
    Protected Friend xtraData As System.Collections.Generic.Dictionary(Of Object, SelectStatementResultRow)
    ''' <summary>
    ''' Pairs a metadata row with its position in the metadata result set; that position is the
    ''' index into each data row's Values, which is how unbound cells find their value.
    ''' </summary>
    Public Structure xtraColumnInfo

        Private _index As Integer, _info As SelectStatementResultRow
        Public Sub New(ByVal index As Integer, ByVal info As SelectStatementResultRow)
            _index = index
            _info = info
        End Sub
        Public ReadOnly Property index As Integer
            Get
                Return _index
            End Get
        End Property
        Public ReadOnly Property info As SelectStatementResultRow
            Get
                Return _info
            End Get
        End Property
    End Structure

    ''' <summary>
    ''' Created on first use; each Assign disposes it and clears the field, so the next read opens a
    ''' new unit of work and objects load afresh.
    ''' </summary>
    Protected Friend ReadOnly Property uow As Data.BaseObjects.oUnitOfWork
        Get
            If Equals(_uow, Nothing) Then _uow = Data.Controler.dbHelper.NewUnitOfWork
            Return _uow
        End Get
    End Property

    Protected Friend ReadOnly Property Campain As Data.PersistentObjects.Model.SmsCampain
        Get
            Return _Campain
        End Get
    End Property

    ''' <summary>
    ''' Set only by the template-based Assign; LoadData passes it as the extra "Template" query
    ''' parameter for route campaigns.
    ''' </summary>
    Public Template As Guid
    Public Parameters As Structures.ParamPair()
    Public Sub Assign(ByVal Template As Guid, ByVal Parameters As Structures.ParamPair())
        ' Route and DoDate are looked up by parameter name to find an existing campaign, while the
        ' creation branch below reads Parameters(0) as the date and Parameters(1) as the route
        ' key, so callers must pass them in that order.
        Dim vo = New With {.Template = Template, .Route = CType(Parameters.Where(Function(x) x.ParamName = "Route").Select(Function(x) x.ParamValue).FirstOrDefault(), Guid), .DoDate = CType(Parameters.Where(Function(x) x.ParamName = "DoDate").Select(Function(x) x.ParamValue).FirstOrDefault(), Date)}

        ' Disposed before the lookups so the template and campaign below load into the new unit of
        ' work returned by the uow property.
        If Not Equals(_uow, Nothing) Then _uow.Dispose() : _uow = Nothing
        Me.Template = vo.Template
        Me.Parameters = Parameters
        Dim _RouteTemplate = uow.GetObjectByKey(Of Data.PersistentObjects.Model.MessageTemplate)(vo.Template)
        ' Reuses a saved campaign for the same template, route and date, so re-opening the same
        ' route and day shows the stored messages and query instead of fresh template copies.
        Dim _RouteCampain = uow.Query(Of RouteCampain).FirstOrDefault(Function(o) o.Template.OID = vo.Template AndAlso o.Route.OID = vo.Route AndAlso o.DoDate = vo.DoDate)
        If _RouteCampain Is Nothing Then
            ' A new campaign copies phones, query text and both messages from the template; its
            ' title joins the template description, the long-form date and the route description.
            _RouteCampain = New RouteCampain(uow) With {.Template = _RouteTemplate, .Phones = _RouteTemplate.Phones, .Query = _RouteTemplate.Query.QueryTxt, .Message = _RouteTemplate.Sms, .vMessage = _RouteTemplate.Viber, .DoDate = CDate(Parameters(0).ParamValue), .Route = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Route)(Parameters(1).ParamValue), .Title = String.Format("{0} {1:dddd dd MMM yyyy} ( {2} )", _RouteTemplate.DESCRIPTION, Parameters(0).ParamValue, .Route.DESCRIPTION)}
        End If
        Me._Campain = _RouteCampain
        Me._QueryResult = Nothing
        Me._Parameters = Parameters
        dx_me_MessageTemplate.Text = Me.Campain.Message
        dx_me_vMessageTemplate.Text = Me.Campain.vMessage
        LoadData()
    End Sub
    Private Sub FormatGrid()
        Dim maxIndex As Integer
        If Equals(GridView.Columns.ColumnByFieldName("Dummy"), Nothing) Then
            maxIndex = GridView.Columns.Where(Function(c) c.Visible).Max(Function(x) x.VisibleIndex + 1)
            GridView.Columns.Add(EmptyColumn(maxIndex))
        End If
        For Each column As GridColumn In GridView.Columns
            If Equals(column.FieldName, "Dummy") Or column.Visible = False Then
                Continue For
            End If
            column.BestFit()
        Next
    End Sub

    Public Sub Assign(ByVal Campain As Data.PersistentObjects.Model.SmsCampain, ByVal Parameters As Structures.ParamPair())

        If Not Equals(_uow, Nothing) Then _uow.Dispose() : _uow = Nothing
        Me._QueryResult = Nothing
        ' The campaign is reloaded by key into the new unit of work, so later edits and queries go
        ' through this control's session rather than the caller's.
        _Campain = uow.GetObjectByKey(Of Data.PersistentObjects.Model.SmsCampain)(Campain.OID)
        Me._Parameters = Parameters
        dx_me_MessageTemplate.Text = Me.Campain.Message
        dx_me_vMessageTemplate.Text = Campain.vMessage
        LoadData()
    End Sub

    Public Sub Assign(ByVal Campain As Data.PersistentObjects.Model.RouteCampain, ByVal Template As MessageTemplate, ByVal Parameters As Structures.ParamPair())

        If Not Equals(_uow, Nothing) Then _uow.Dispose() : _uow = Nothing
        Me._QueryResult = Nothing
        _Campain = Campain : Me._Parameters = Parameters
        dx_me_MessageTemplate.Text = Campain.Message
        dx_me_vMessageTemplate.Text = Campain.vMessage
        LoadData()
    End Sub
    ''' <summary>
    ''' Path of the layout XML for this campaign, keyed by its OID under the "Campains" group; any
    ''' failure, including no campaign being assigned, yields Nothing.
    ''' </summary>
    Public Function LayoutFile() As String
        Dim layoutPath As String = Nothing
        Try
            layoutPath = ResourcesHelper.GetXmlDbFileFromResource(ResourcesHelper.Kind.Layout, Campain.OID.ToString(), "Campains")
        Catch ex As Exception

        End Try
        Return layoutPath
    End Function
    Public ReadOnly Property Query As String
        Get
            Return Campain.Query
        End Get
    End Property
    Private _QueryResult As DevExpress.Xpo.DB.SelectedData

    Protected Friend ReadOnly Property QueryResult As DevExpress.Xpo.DB.SelectedData
        Get
            Return _QueryResult
        End Get
    End Property

    ''' <summary>
    ''' Rebuilds the grid from scratch: runs the query, recreates all columns from metadata, rebinds
    ''' the data and re-adds the trailing filler column. Errors are shown in a message box, and the
    ''' grid update and wait form are always closed in Finally.
    ''' </summary>
    Public Sub LoadData()
        Dim pNames As String() = Nothing, pValues As Object() = Nothing
        If Not Equals(_Parameters, Nothing) Then
            pNames = _Parameters.Select(Function(p) p.ParamName).ToArray()
            pValues = _Parameters.Select(Function(p) p.ParamValue).ToArray()
        End If
        ' Route campaigns get the Template key appended as a named parameter, but only when some
        ' parameters were assigned; with none, the query runs unparameterised.
        If Not Equals(pNames, Nothing) AndAlso TypeOf Campain Is Data.PersistentObjects.Model.RouteCampain Then
            pNames = pNames.Append("Template").ToArray : pValues = pValues.Append(Me.Template).ToArray
        End If
        ' These columns are still created, so their values stay readable, but start hidden.
        Dim exclude As String() = {"OID", "MessageID"}

        Try

            SplashScreenManager.ShowDefaultWaitForm(Me.FindForm(), True, True, "Φόρτωση δεδομένων ", "Παρακαλώ περιμένετε...")
            Me.GridControl.BeginUpdate()
            ' The handler is detached while columns are cleared and rebuilt and re-attached at the
            ' end, so it never runs against half-built columns and is never attached twice.
            RemoveHandler GridView.CustomUnboundColumnData, AddressOf view_CustomUnboundColumnData
            GridView.Columns.Clear()
            GridControl.DataSource = Nothing
            If Equals(pNames, Nothing) Then
                _QueryResult = uow.ExecuteQueryWithMetadata(Query)
            Else
                _QueryResult = uow.ExecuteQueryWithMetadata(Query, pNames, pValues)
            End If
            ' XPO returns the column metadata as result set 0 (one row per result column, name
            ' first) and the actual rows as result set 1.
            Dim XpoValue As SelectStatementResult = QueryResult.ResultSet(0)
            Dim XpoData As SelectStatementResult = QueryResult.ResultSet(1)


            xtraData = New Dictionary(Of Object, SelectStatementResultRow)()
            For Each rowResult As SelectStatementResultRow In XpoData.Rows
                If rowResult.Values(0) Is Nothing Then Continue For
                If Not xtraData.ContainsKey(rowResult.Values(0)) Then xtraData.Add(rowResult.Values(0), rowResult)
            Next
            Dim index As Integer = -1
            For Each row As SelectStatementResultRow In XpoValue.Rows
                index = index + 1
                ' After Clear a match can only come from a repeated column name in the metadata;
                ' the later entry then overwrites the tag, so that column shows the later
                ' position's values.
                Dim column As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns.ColumnByName(row.Values(0))
                If column Is Nothing Then
                    column = GridView.Columns.AddField(row.Values(0))
                    With column
                        .Name = row.Values(0)
                        ' The unbound type comes from the type name in the metadata, and the Tag's
                        ' index is what the unbound-data handler reads.
                        .UnboundType = ChooseType(row)
                        .Tag = New xtraColumnInfo(index, row)
                        .Visible = Not exclude.Contains(row.Values(0))
                        .OptionsColumn.AllowEdit = False
                        .OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
                    End With
                Else
                    column.Tag = New xtraColumnInfo(index, row)
                End If
            Next
            ' Binding a Dictionary makes each grid row a KeyValuePair(Of Object,
            ' SelectStatementResultRow), which the unbound-data handler casts e.Row to.
            Me.GridControl.DataSource = xtraData
            Dim maxIndex As Integer
            If Equals(GridView.Columns.ColumnByFieldName("Dummy"), Nothing) Then
                ' The filler column goes one past the highest visible index; if no column is
                ' visible, Max throws and the Catch below reports it.
                maxIndex = GridView.Columns.Where(Function(c) c.Visible).Max(Function(x) x.VisibleIndex + 1)
                GridView.Columns.Add(EmptyColumn(maxIndex))
            End If
            For Each column As GridColumn In GridView.Columns
                If Equals(column.FieldName, "Dummy") Or column.Visible = False Then
                    Continue For
                End If
                column.BestFit()
            Next


            AddHandler GridView.CustomUnboundColumnData, AddressOf view_CustomUnboundColumnData

        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρτωση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            Me.GridControl.EndUpdate()
            If SplashScreenManager.Default IsNot Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then
                SplashScreenManager.CloseDefaultWaitForm()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds the rightmost "Dummy" column that takes the remaining width; every user action on it
    ''' (edit, focus, sort, group, filter, move, hide) is turned off so it cannot be changed from
    ''' the UI.
    ''' </summary>
    Private Function EmptyColumn(ByVal VisibleIndex As Integer) As GridColumn
        Dim column = New GridColumn() With {.FieldName = "Dummy", .Caption = "Μήνυμα", .Visible = True, .VisibleIndex = VisibleIndex, .UnboundType = UnboundColumnType.Object}
        With column.OptionsColumn
            .AllowEdit = False
            .AllowFocus = False
            .AllowGroup = DefaultBoolean.False
            .AllowIncrementalSearch = False
            .AllowMerge = DefaultBoolean.False
            .AllowMove = False
            .AllowShowHide = False
            .AllowSort = DefaultBoolean.False
            .ShowCaption = False
            .ShowInCustomizationForm = False
            .ShowInExpressionEditor = False
            .TabStop = False
        End With
        With column.OptionsFilter
            .AllowAutoFilter = False
            .AllowFilter = False
            .FilterBySortField = DefaultBoolean.False
        End With
        Return column
    End Function

    ''' <summary>
    ''' Supplies each unbound cell by reading the row's Values at the index stored in the column's
    ''' xtraColumnInfo tag; columns without such a tag, like the filler, stay empty, and a failed
    ''' cast or index leaves the cell empty.
    ''' </summary>
    Private Sub view_CustomUnboundColumnData(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs)
        If e.IsGetData Then
            If e.Column.Tag IsNot Nothing AndAlso e.Column.Tag.GetType() Is GetType(xtraColumnInfo) Then
                Try
                    e.Value = DirectCast(e.Row, KeyValuePair(Of Object, SelectStatementResultRow)).Value.Values(CType(e.Column.Tag, xtraColumnInfo).index)
                Catch ex As Exception
                    Return
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Maps the metadata's type name (third value) to an unbound column type: "Int32", "Int16" and
    ''' "Int64" give Integer and "Guid" gives Object; a name like "Double" falls to Case Else and
    ''' becomes String, so the Bound start value is never returned.
    ''' </summary>
    Private Function ChooseType(ByVal o As SelectStatementResultRow) As UnboundColumnType
        Dim result As UnboundColumnType = UnboundColumnType.Bound
        Select Case o.Values(2)
            Case GetType(Integer).Name, GetType(Integer).Name, GetType(Int16).Name, GetType(Int64).Name, GetType(Long).Name : result = UnboundColumnType.Integer
            Case GetType(Decimal).Name : result = UnboundColumnType.Decimal
            Case GetType(DateTime).Name : result = UnboundColumnType.DateTime
            Case GetType(Boolean).Name : result = UnboundColumnType.Boolean
            Case GetType(Guid).Name : result = UnboundColumnType.Object
            Case Else : result = UnboundColumnType.String
        End Select
        Return result

    End Function

    Private Sub GridView_ShowGridMenu(ByVal sender As Object, ByVal e As PopupMenuShowingEventArgs)
        ' The custom menu replaces the default only when a column header is right-clicked; other
        ' menus are left alone.
        If Equals(e.MenuType, GridMenuType.Column) AndAlso Equals(e.HitInfo.HitTest, GridHitTest.Column) Then
            Dim menu As GridViewMenu = New GridViewMenu(sender)
            ' Edit carries the view itself so its handler can cast the tag to GridView; save
            ' ignores its tag and always saves this control's GridView.
            Dim saveMenu = New DXMenuItem("Αποθήκευση", AddressOf OnSaveLayoutClick) With {.Tag = sender.Tag}
            Dim editMenu = New DXMenuItem() With {.Caption = "Επεξεργασία", .Tag = sender}
            AddHandler editMenu.Click, AddressOf OnEditLayoutClick
            menu.Items.Add(editMenu)
            menu.Items.Add(saveMenu)
            e.Menu = menu
        End If
    End Sub

    Private Sub OnEditLayoutClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim view As GridView = DirectCast(DirectCast(sender, DXMenuItem).Tag, GridView)
        Grid.ShowPropertyForm(view)
    End Sub
    Private Sub OnSaveLayoutClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Saves the full layout to the campaign's layout file; any exception, including from a
            ' missing path, is swallowed, so a failed save gives no feedback.
            GridView.SaveLayoutToXml(LayoutFile(), OptionsLayoutBase.FullLayout)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub uc_sms_list_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
