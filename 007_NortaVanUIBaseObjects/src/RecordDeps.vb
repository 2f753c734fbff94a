' Shows a record's dependent tables as a grid of tiles, one tile per dependency. Each tile shows a
' count, and clicking it opens a filtered index of the rows that point back to the current record.
' The constructor registers the container with the shared view and adds two zoom actions, which
' resize the tiles and save the new size to the device defaults. Assign must run before anything
' reads xInfos or deps, because both go through the assigned row. Each tile's Tag holds its
' dependency pair, which is the only data Tile_Click uses to build its filter.
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Core.Resources.Images

Public Class RecordDeps
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer


    Private _row As DevExpress.Xpo.XPBaseObject
    Private _deps As List(Of KeyValuePair(Of String, String))
    Public Sub New()
        ' Registers the container with the shared view before it is configured, so it can act as
        ' an activation target there.
        UIHelper.View.ContentContainers.Add(Me)
        Properties.Padding = New Padding(10)
        Properties.ItemSize = Data.Controler.dbHelper.Defaults.CurrentDevice.UI_TileSize
        Properties.IndentBetweenGroups = 20
        CType(Properties, IContentContainerDefaultProperties).Orientation = Orientation.Horizontal
        Properties.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        Properties.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Center

        ' Both zoom actions share canExecuteSizeFunction, which always returns True, so neither is
        ' ever disabled.
        Dim action As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction(New Func(Of Boolean)(AddressOf canExecuteSizeFunction), New Action(AddressOf IncreaseTileSizeFunction))
        With action
            .Type = ActionType.Navigation
            .Edge = ActionEdge.Right
            .Behavior = ActionBehavior.HideBarOnClick Or ActionBehavior.UpdateBarOnClick
            .Image = ButtonImages.ZoomIn
        End With
        Actions.Add(action)
        Dim action2 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction(New Func(Of Boolean)(AddressOf canExecuteSizeFunction), New Action(AddressOf DecreaseTileSizeFunction))
        With action2
            .Type = ActionType.Navigation
            .Edge = ActionEdge.Right
            .Behavior = ActionBehavior.HideBarOnClick Or ActionBehavior.UpdateBarOnClick
            .Image = ButtonImages.ZoomOut
        End With
        Actions.Add(action2)
    End Sub

    Public ReadOnly Property xInfos As DevExpress.Xpo.Metadata.XPClassInfo
        Get
            Return _row.ClassInfo
        End Get
    End Property
    ''' <summary>
    ''' Filled on first read from the assigned row's class info and then cached for the life of this
    ''' instance.
    ''' </summary>
    Private ReadOnly Property deps As List(Of KeyValuePair(Of String, String))
        Get
            If Equals(_deps, Nothing) Then
                _deps = Data.Controler.dbHelper.ObjectDepedencies(xInfos)
            End If
            Return _deps
        End Get
    End Property
    Public Sub Assign(Row As DevExpress.Xpo.XPBaseObject)
        _row = Row
        ' The subtitle uses the row's OID, so the row must expose an OID member.
        Subtitle = String.Format("{0} - Εξαρτώμενες εγγραφές", Row.GetMemberValue("OID").ToString)
        ' Each pair's Key names the dependent class. Its Value is the member path on that class
        ' that refers back to this record.
        For Each row1 In deps
            Dim tile As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
            With tile
                .Properties.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
                .Elements.Add(New DevExpress.XtraEditors.TileItemElement With
                              {
                                  .Text = TileCaption(row1.Key)
                              })
                .Elements.Add(New DevExpress.XtraEditors.TileItemElement With
                              {
                                  .Text = GetNumRows(row1.Key)
                              })
                .BackgroundImage = TileImage(row1.Key)
                .Properties.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
                ' The integer 1 converts to True.
                .Enabled = 1
                ' The Tag keeps the whole pair so the click handler can rebuild the class lookup
                ' and the filter path.
                .Tag = row1
            End With
            AddHandler tile.Click, AddressOf Tile_Click
            Items.Add(tile)
        Next
    End Sub
    Private Sub Tile_Click(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        Try

            Dim tile As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile = e.Tile
            Dim prwt As KeyValuePair(Of String, String) = e.Tile.Tag
            Dim xInfos As DevExpress.Xpo.Metadata.XPClassInfo = Infos(prwt.Key)
            ' The parent record comes from the hosting EditorPage's Datasource, not from the row.
            ' A Parent that is not an EditorPage makes the cast throw, which ends in the message
            ' box below.
            Dim obj As DevExpress.Xpo.XPBaseObject = CType(CType(Parent, EditorPage).Datasource, DevExpress.Xpo.XPBaseObject)
            Dim itm As String = String.Format("{0}.OID", prwt.Value)
            ' For a Value of "Customer", the criteria is "Customer.OID" equal to the parent
            ' record's OID.
            Dim filtr As DevExpress.Data.Filtering.CriteriaOperator = New DevExpress.Data.Filtering.BinaryOperator(itm, obj.GetMemberValue("OID"), DevExpress.Data.Filtering.BinaryOperatorType.Equal)
            Dim pg As IndexPage = New BaseObjects.IndexPage(System.Reflection.Assembly.GetCallingAssembly(), Manager, CType(xInfos, DevExpress.Xpo.Metadata.ReflectionClassInfo), Nothing, False, True, filtr)
            ' The target is attached only while the tile has none, so later clicks keep the first
            ' page.
            If Equals(tile.ActivationTarget, Nothing) AndAlso Not Equals(pg, Nothing) Then
                tile.ActivationTarget = pg
                tile.ActivationTarget.Parent = Me
            End If

        Catch ex As Exception
            UIHelper.ShowMessageBox("Φόρτωση ευρετηρίου συσχετισμένων εγγραφών", ex)
        End Try
    End Sub

    Private Function Infos(Table As String) As DevExpress.Xpo.Metadata.XPClassInfo
        Return Data.Controler.dbHelper.ClassInfos(Table)
    End Function

    Private Function TileCaption(Table As String) As String
        Return UIHelper.LocalizedSubTitle(Data.Controler.dbHelper.ClassInfos(Table).TableName, 1)
    End Function

    Private Function TileImage(Table As String) As Image
        Return ImageHelper.TableImage(Data.Controler.dbHelper.ClassInfos(Table).TableName)
    End Function

    Public Function canExecuteSizeFunction() As Boolean
        Return True
    End Function

    Public Sub IncreaseTileSizeFunction()
        ' Each zoom step moves the tile size by 5, and the new size is saved to the current
        ' device.
        Properties.ItemSize += 5
        Data.Controler.dbHelper.Defaults.CurrentDevice.UI_TileSize = Properties.ItemSize
    End Sub

    Public Sub DecreaseTileSizeFunction()
        Properties.ItemSize -= 5
        Data.Controler.dbHelper.Defaults.CurrentDevice.UI_TileSize = Properties.ItemSize
    End Sub

    Public Function GetNumRows(table_name As String) As Long
        GetNumRows = 0
        Try
            ' Keeps the last dotted segment, so "NortaVan.Data.Invoice" becomes "Invoice", which
            ' is looked up as "INVOICE".
            Dim xTable = table_name.Split(".")(table_name.Split(".").Count - 1)
            Dim rows As Object
            Using uow = Data.Controler.dbHelper.NewUnitOfWork
                Dim objType As System.Type = Data.Controler.dbHelper.XPLiteObjects.Item(xTable.ToUpper)
                If Not Object.ReferenceEquals(objType, Nothing) Then
                    ' The null criteria means Count() covers every row of the type, not only rows
                    ' related to this record.
                    rows = uow.Evaluate(objType, DevExpress.Data.Filtering.CriteriaOperator.Parse("Count()"), Nothing)
                    GetNumRows = Convert.ToInt32(rows)
                End If
            End Using
        Catch ex As Exception
            ' A missing type, a failed query or a count too large for Int32 all produce 0.
            GetNumRows = 0
        End Try
    End Function
End Class
