' Shows a flyout of tiles, one for each stored query that matches the index's table and the
' current database provider, and uses the chosen query to add read-only extra columns to the index
' grid. Tiles are built from a lazily cached query list the first time the panel is shown.
' Choosing a tile removes the columns added earlier, runs the query in the index's session, keeps
' its data rows by their first value and creates or retags one column per result column. The grid
' then fills those columns through its unbound-data event by matching each row's key property
' against the kept rows.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Navigation
Imports NortaVan.Data.BaseObjects
Imports DevExpress.Xpo
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.Controler.dbHelper
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.XtraBars.Docking2010
Imports SelectStatementResult = DevExpress.Xpo.DB.SelectStatementResult
Imports SelectStatementResultRow = DevExpress.Xpo.DB.SelectStatementResultRow

Namespace Flyouts
Public Class Flyout_IndexViews

    ''' <summary>
    ''' Supplies the grid view, the table name used to filter queries and, through its binding
    ''' source, the session the queries run in.
    ''' </summary>
    Friend Index As oIndex
    ''' <summary>
    ''' Passed on as the owner when a query is opened in the record editor.
    ''' </summary>
    Friend ParentContainer As Object

    Sub New(ParentContainer As Object, Index As oIndex)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.Index = Index
        Me.ParentContainer = ParentContainer
        Me.Name = "Flyout_IndexView"
        Me.Width = 280
        With Me.Options
            .AnchorType = CType(5, DevExpress.Utils.Win.PopupToolWindowAnchor)
            .CloseOnOuterClick = True
            .AnimationType = CType(1, DevExpress.Utils.Win.PopupToolWindowAnimation)
            .CloseOnHidingOwner = True
        End With
    End Sub

    ''' <summary>
    ''' The session of the collection behind the index's binding source, so queries run against the
    ''' same data layer as the grid rows.
    ''' </summary>
    Private ReadOnly Property uow As oUnitOfWork
        Get
            Return Index.XpBindingSource.DataSource.Session
        End Get
    End Property

    Private _Queries As List(Of Query)
    Private ReadOnly Property Queries As List(Of Query)
        Get
            ' Loaded once and cached, so later tile rebuilds reuse this list rather than querying
            ' again.
            If _Queries Is Nothing Then
                _Queries = (From q As Query In New XPQuery(Of Query)(uow)
                            Where q.Format = Defaults.CurrentProfile.dbProvider And
                                  q.Table = Me.Index.Infos.FullName And q.QueryTarget = 1S
                            ).ToList()
            End If
            Return _Queries
        End Get
    End Property

    Private Sub Flyout_IndexViews_Shown(sender As Object, e As DevExpress.Utils.FlyoutPanelEventArgs) Handles Me.Shown
        ' Builds the tiles only while the group is still empty, so showing the panel again keeps
        ' the existing tiles.
        If Me.TileBarGroup.Items.Count = 0 Then InitializeTiles()
    End Sub

    Private Sub InitializeTiles()
        ' Layout is suspended so that adding many tiles does not relayout the bar after each one.
        Me.TileBar.SuspendLayout()
        Me.TileBarGroup.Items.Clear()
        For Each q As Query In Me.Queries
            Dim o As New TileBarItem
            o.Text = q.DESCRIPTION
            o.Tag = q
            Me.TileBarGroup.Items.Add(o)
        Next
        Me.TileBar.ResumeLayout()
    End Sub

    Private Sub TileBar_SelectedItemChanged(sender As Object, e As TileItemEventArgs) Handles TileBar.SelectedItemChanged
        Dim view = Me.Index.GridView
        ' Detaching the handler here and attaching it at the end keeps exactly one subscription,
        ' however many times a tile is chosen.
        RemoveHandler view.CustomUnboundColumnData, AddressOf view_CustomUnboundColumnData
        xtraData = Nothing
        ' Walks backwards so that removing a column does not shift the columns still to be
        ' checked; only unbound columns tagged with xtraColumnInfo are removed.
        For Index As Int32 = view.Columns.Count - 1 To 0 Step -1
            Dim col As GridColumn = view.Columns(Index)
            If col.UnboundType <> DevExpress.Data.UnboundColumnType.Bound Then
                If col.Tag IsNot Nothing Then
                    If col.Tag.GetType Is GetType(xtraColumnInfo) Then
                        view.Columns.Remove(col)
                    End If
                End If
            End If
        Next
        Dim xq As Query = e.Item.Tag
        ' The first result set describes the columns, with the name in value 0 and the type name
        ' in value 2; the second holds the data rows.
        Dim rr = CType(uow, Session).ExecuteQueryWithMetadata(xq.QueryTxt)
        Dim names As SelectStatementResult = rr.ResultSet(0)
        Dim xdata As SelectStatementResult = rr.ResultSet(1)
        xtraData = New Dictionary(Of Object, SelectStatementResultRow)
        ' Rows are keyed by their first value. Rows whose first value is null are skipped, and for
        ' a duplicate key the first row is kept.
        For Each row As SelectStatementResultRow In xdata.Rows
            If row.Values(0) Is Nothing = False Then
                If Not xtraData.ContainsKey(row.Values(0)) Then
                    xtraData.Add(row.Values(0), row)
                End If
            End If
        Next
        ' Counts every metadata row, including the skipped key column, so cc is the position of
        ' that column's value in each data row.
        Dim cc As Int32 = -1
        For Each ss As SelectStatementResultRow In names.Rows
            cc += 1
            ' Skips the result column whose name matches the collection's key property, ignoring
            ' case. For example, with ID, NAME and TOTAL against key "Id", NAME gets index 1 and
            ' TOTAL gets index 2.
            If ss.Values(0).ToString.ToUpper <> CType(view.GridControl.DataSource, XPCollection).ObjectClassInfo.KeyProperty.Name.ToUpper Then
                Dim col As GridColumn = view.Columns.ColumnByFieldName(ss.Values(0))
                If col Is Nothing Then
                    col = New GridColumn
                    With col
                        .FieldName = ss.Values(0)
                        .Name = String.Format("uCol_{0}", Array.IndexOf(names.Rows.ToArray, ss).ToString)
                        .UnboundType = ChooseType(ss)
                        .Tag = New xtraColumnInfo(cc, ss)
                        .Visible = True
                        .OptionsColumn.AllowEdit = False
                        .OptionsFilter.AllowFilter = True
                        .OptionsFilter.FilterPopupMode = FilterPopupMode.CheckedList
                    End With
                    view.Columns.Add(col)
                Else
                    ' A column with this field name already exists, so only its tag is replaced to
                    ' point at the new result position.
                    col.Tag = New xtraColumnInfo(cc, ss)
                End If

            End If
        Next
        view.RefreshData()
        ' The handler is attached only after the data has been rebuilt and refreshed.
        AddHandler view.CustomUnboundColumnData, AddressOf view_CustomUnboundColumnData
        Me.HidePopup()
    End Sub
    Private xtraData As Dictionary(Of Object, SelectStatementResultRow)
    ''' <summary>
    ''' Maps the type name in value 2 of a metadata row to an unbound type; Guid is shown as Object
    ''' and any unrecognised name falls back to String.
    ''' </summary>
    Private Function ChooseType(o As SelectStatementResultRow) As DevExpress.Data.UnboundColumnType
        Dim r As DevExpress.Data.UnboundColumnType = DevExpress.Data.UnboundColumnType.Bound
        Select Case o.Values(2)
            Case GetType(Int32).Name, GetType(Integer).Name : r = DevExpress.Data.UnboundColumnType.Integer
            Case GetType(Decimal).Name : r = DevExpress.Data.UnboundColumnType.Decimal
            Case GetType(Date).Name : r = DevExpress.Data.UnboundColumnType.DateTime
            Case GetType(Boolean).Name : r = DevExpress.Data.UnboundColumnType.Boolean
            Case GetType(Guid).Name : r = DevExpress.Data.UnboundColumnType.Object
            Case Else : r = DevExpress.Data.UnboundColumnType.String
        End Select
        Return r
    End Function

    Private ReadOnly Property View As GridView
        Get
            Return Index.GridView
        End Get
    End Property

    ''' <summary>
    ''' Supplies values for the tagged columns by using the grid row's key value to find the data
    ''' row.
    ''' </summary>
    Private Sub view_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs)
        If e.IsGetData Then
            If e.Column.Tag IsNot Nothing AndAlso e.Column.Tag.GetType Is GetType(xtraColumnInfo) Then
                Dim result As SelectStatementResultRow = Nothing
                Dim key As String = CType(CType(sender, GridView).GridControl.DataSource, XPCollection).ObjectClassInfo.KeyProperty.Name
                ' The dictionary compares keys with Object.Equals, so the key property's runtime
                ' type must equal that of the query's first value for a lookup to succeed; when
                ' nothing is found the cell stays empty.
                If xtraData.TryGetValue(e.Row.GetMemberValue(key), result) Then
                    If result IsNot Nothing Then
                        e.Value = result.Values(CType(e.Column.Tag, xtraColumnInfo).index)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ties an added column to its value position in the data rows and to the metadata row it came
    ''' from.
    ''' </summary>
    Public Structure xtraColumnInfo
        Public Sub New(index As Int32, info As SelectStatementResultRow)
            Me.index = index
            Me.info = info
        End Sub
        Public ReadOnly Property index As Int32
        Public ReadOnly Property info As SelectStatementResultRow
    End Structure

    Private Sub WUIBP_QUERIES_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles WUIBP_QUERIES.ButtonClick
        ' Buttons are told apart by their position in the button panel.
        Select Case WUIBP_QUERIES.Buttons.IndexOf(e.Button)
            Case 0
                ' Rebuilds the tiles from the cached query list.
                Me.InitializeTiles()
            Case 1
                ' Opens the record editor for the query behind a tile only when exactly one tile
                ' is checked.
                If Me.TileBar.GetCheckedItems.Count = 1 Then
                    UIHelper.RecordEditors.ShowEditor(Me.ParentContainer, Me.TileBar.GetCheckedItems(0).Tag, Nothing, Nothing, True, False)
                End If
            Case 2
            Case 3
        End Select
    End Sub


End Class
End Namespace
