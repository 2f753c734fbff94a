' Connects an appointment record editor to its layout controls and keeps the appointment's
' documents in step with it. The constructor finds editors in the layout by name and attaches
' handlers to them, and it adds a navigation frame with two tile pages that follow the focused row
' of the Documents grid. A focused receipt shows category tiles, whose context buttons add or
' remove pre-order quantities. A focused delivery lists its outgoing carpets. Unbound amount
' columns read and write delivery totals; each accepted edit recomputes the dependent amounts and
' then the payments. Changing the date, route or delivery address copies the new value onto
' unprinted documents, and the grid's context menus add, delete or reprice documents.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Menu
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.Controls.Helpers.RecordEditors.Receipt

Namespace Helpers

    ''' <summary>
    ''' The attribute ties this helper to the Appointment model type. The base class receives the
    ''' editor, and every member below reaches the layout controls and the bound appointment through
    ''' Me.Editor.
    ''' </summary>
    <oHelperInfos(GetType(Model.Appointment))>
    Public Class Appointment
        Inherits RecordEditorHelper

#Region "Definitions"

        Private WithEvents _grid As DevExpress.XtraGrid.GridControl
        Private WithEvents _view As DevExpress.XtraGrid.Views.Grid.GridView

        ''' <summary>
        ''' Backing field for the Navigator property, which builds the frame on first access.
        ''' </summary>
        Private _Navigator As DevExpress.XtraBars.Navigation.NavigationFrame

#End Region

#Region "Constructors"

        ''' <summary>
        ''' The delivery address, hour group and alternative hour group lookups are used without a
        ''' null check, so they must exist in the layout. The date, route and Documents controls are
        ''' wired only if they are present.
        ''' </summary>
        Public Sub New(ByVal Editor As Global.NortaVan.UI.BaseObjects.oRecordEditor)
            MyBase.New(Editor)

            ' The address filter needs the bound appointment's customer, so it is applied after
            ' bindings exist rather than here.
            AddHandler Editor.OnBindingsApplied, AddressOf oRecordEditor_BindingsApplied
            Dim d As NortaVan.UI.BaseObjects.oGridLookupEdit = Me.Editor.LayoutControl.Controls("Appointments_DeliveryAddress")
            ' The "Name" column is added only when the lookup view lacks it, so building the
            ' helper again does not duplicate the column.
            If Object.Equals(DirectCast(CType(d, DevExpress.XtraEditors.GridLookUpEdit).Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View.Columns.ColumnByFieldName("Name"), Nothing) Then
                Dim ds As DevExpress.XtraGrid.Columns.GridColumn = New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "Name", .Caption = "Διεύθυνση", .Visible = True, .VisibleIndex = 2}
                DirectCast(CType(d, DevExpress.XtraEditors.GridLookUpEdit).Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View.Columns.Add(ds)
            End If
            If Object.Equals(DirectCast(CType(d, DevExpress.XtraEditors.GridLookUpEdit).Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View.Columns.ColumnByFieldName("Customer"), Nothing) Then
                ' This hidden column holds the address's customer key and is the column that
                ' oRecordEditor_BindingsApplied filters on.
                Dim ds As DevExpress.XtraGrid.Columns.GridColumn = New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "Customer.OID", .Caption = "Πελάτης", .Visible = False}
                DirectCast(CType(d, DevExpress.XtraEditors.GridLookUpEdit).Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View.Columns.Add(ds)
            End If
            ' Edit values are matched on OID, while the box displays the address Description.
            CType(d, DevExpress.XtraEditors.GridLookUpEdit).Properties.ValueMember = "OID"
            CType(d, DevExpress.XtraEditors.GridLookUpEdit).Properties.DisplayMember = "Description"
            ' The address reacts after its value has changed, unlike the hour group, date and
            ' route editors, which react while their value is changing.
            AddHandler CType(d, DevExpress.XtraEditors.GridLookUpEdit).EditValueChanged, AddressOf DeliveryAddress_EditValueChanged
            d = Nothing

            Dim hg As NortaVan.UI.BaseObjects.oGridLookupEdit = Me.Editor.LayoutControl.Controls("Appointments_HourGroup")
            AddHandler CType(hg, DevExpress.XtraEditors.GridLookUpEdit).EditValueChanging, AddressOf HourGroup_EditValueChanging
            hg = Nothing

            Dim hga As NortaVan.UI.BaseObjects.oGridLookupEdit = Me.Editor.LayoutControl.Controls("Appointments_AltHourGroup")
            AddHandler CType(hga, DevExpress.XtraEditors.GridLookUpEdit).EditValueChanging, AddressOf AltHourGroup_EditValueChanging

            hga = Nothing

            ' Control lookups by name return Nothing when the control is absent, so each optional
            ' editor is checked before it is cast and wired.
            If Not Object.Equals(Me.Editor.LayoutControl.Controls("Appointments_DoDate"), Nothing) Then
                Dim dt As NortaVan.UI.BaseObjects.oDateEdit = Me.Editor.LayoutControl.Controls("Appointments_DoDate")
                AddHandler dt.EditValueChanging, AddressOf DoDate_EditValueChanging

                dt = Nothing
            End If

            If Not Object.Equals(Me.Editor.LayoutControl.Controls("Appointments_Route"), Nothing) Then
                Dim rt As NortaVan.UI.BaseObjects.oGridLookupEdit = Me.Editor.LayoutControl.Controls("Appointments_Route")
                AddHandler CType(rt, DevExpress.XtraEditors.GridLookUpEdit).EditValueChanging, AddressOf Route_EditValueChanging

                rt = Nothing
            End If


            If Not Object.Equals(Me.Editor.LayoutControl.Controls("Documents"), Nothing) Then
                Dim GridControl As DevExpress.XtraGrid.GridControl = Me.Editor.LayoutControl.Controls("Documents")
                AddHandler CType(GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView).PopupMenuShowing, AddressOf View_PopupMenuShowing
                AddHandler CType(GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView).CustomUnboundColumnData, AddressOf View_CustomUnboundColumnData
                ' Moving focus between document rows switches the navigator page and refreshes
                ' that page's tiles.
                AddHandler CType(GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowObjectChanged, AddressOf _view_FocusedRowObjectChanged
                GridControl = Nothing
            End If

            ' The navigator's layout item is found by name, so a layout that already holds it is
            ' not given a second one.
            Dim datanavigator As DevExpress.XtraLayout.LayoutControlItem = CType(CType(Me.Editor.LayoutControl, DevExpress.XtraLayout.LayoutControl).Items, Global.DevExpress.XtraLayout.Utils.BaseItemCollection).FindByName("dx_lci_navigator")
            If datanavigator Is Nothing Then

                ' Reading Me.Navigator here builds the frame and both tile controls; the category
                ' tiles query the database at that moment.
                datanavigator = CType(Me.Editor.LayoutControl, DevExpress.XtraLayout.LayoutControl).Root.AddItem
                With datanavigator
                    .Name = "dx_lci_navigator"
                    .Control = Me.Navigator
                    .Location = New System.Drawing.Point(0, 0)

                    .Padding = New DevExpress.XtraLayout.Utils.Padding(4)
                    .Text = NortaVan.Core.Resources.Columns.ResourceManager.GetString(datanavigator.Name)
                    .CustomizationFormText = .Text
                    .TextToControlDistance = 5
                    .TextLocation = DevExpress.Utils.Locations.Right
                    ' The visible label ends up as the frame's name; the resource lookup above
                    ' only seeds CustomizationFormText.
                    .Text = Me.Navigator.Name
                End With
            End If
        End Sub

        ''' <summary>
        ''' A receipt selects page 1 (categories) and a delivery selects page 0 (carpets), matching
        ''' the order in which Navigator adds its pages. Other document types and an empty row leave
        ''' the current page as it is.
        ''' </summary>
        Private Sub _view_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs)
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            If Not Object.Equals(e.Row, Nothing) Then
                Dim ar As AppDocs = e.Row
                If ar.isReceipt Then
                    Me.Navigator.SelectedPageIndex = 1
                    RefreshCategoryTiles()
                ElseIf ar.isDelivery Then
                    Me.Navigator.SelectedPageIndex = 0
                    RefreshCarpetTiles()
                End If
                ar = Nothing
            End If


            View = Nothing

        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' The frame is built once and cached. Page index 0 is the carpet tiles and index 1 is the
        ''' category tiles, and _view_FocusedRowObjectChanged relies on that order.
        ''' </summary>
        Private ReadOnly Property Navigator As DevExpress.XtraBars.Navigation.NavigationFrame
            Get
                If Object.Equals(_Navigator, Nothing) Then
                    _Navigator = New DevExpress.XtraBars.Navigation.NavigationFrame With {.Name = "Navigator"}
                    With _Navigator
                        .TransitionAnimationProperties.FrameInterval = 500
                        .TransitionAnimationProperties.FrameCount = 7500
                    End With
                    With _Navigator
                        ' Each page getter creates its tile control on first use and adds it to
                        ' the layout's controls before it is hosted here.
                        .AddPage(Tiles_carpets)
                        .AddPage(Tiles_Categories)
                    End With
                End If
                Return _Navigator
            End Get
        End Property

        ''' <summary>
        ''' The grid is looked up by name on every call, and View casts its MainView to a GridView.
        ''' Both assume a "Documents" control exists.
        ''' </summary>
        Private ReadOnly Property Grid As DevExpress.XtraGrid.GridControl
            Get
                Return Me.Editor.LayoutControl.Controls("Documents")
            End Get
        End Property

        Private ReadOnly Property View As DevExpress.XtraGrid.Views.Grid.GridView
            Get
                Return Grid.MainView
            End Get
        End Property

        ''' <summary>
        ''' Tile control of product categories, built once by the property below.
        ''' </summary>
        Private WithEvents _tiles_categories As DevExpress.XtraEditors.TileControl
        Private ReadOnly Property Tiles_Categories As DevExpress.XtraEditors.TileControl
            Get

                ' On first access the control is styled and then filled. It gets a "Recent" group
                ' of the most used categories, followed by one group for each CategoryTypes value.
                If Object.Equals(_tiles_categories, Nothing) Then
                    _tiles_categories = New DevExpress.XtraEditors.TileControl With {.Name = "dx_tilecontrol_categories", .Dock = DockStyle.Fill, .Visible = True}
                    _tiles_categories.Orientation = System.Windows.Forms.Orientation.Horizontal
                    _tiles_categories.IndentBetweenGroups = 11
                    With _tiles_categories.ContextButtonOptions
                        .AnimationType = DevExpress.Utils.ContextAnimationType.ScaleFadeOut
                    End With
                    With _tiles_categories
                        .Padding = New Padding(20)
                        .HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
                        .VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
                        .ItemSize = 75

                        .ShowGroupText = True
                        .AppearanceGroupText.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))

                        .RowCount = 8
                    End With

                    Editor.LayoutControl.Controls.Add(_tiles_categories)

                    ' The unit of work is only read and is disposed at the end of the block. The
                    ' tiles keep the category OID and description text, not the category objects.
                    Using uow As oUnitOfWork = Data.Controler.dbHelper.NewUnitOfWork

                        Dim rg As New DevExpress.XtraEditors.TileGroup With {.Name = "Recent", .Visible = True, .Text = "Recent"}
                        _tiles_categories.Groups.Add(rg)

                        ' Incomings are grouped by their carpet's category, keeping only
                        ' categories that are ENABLED and ShowInPopup, and sorted by count in
                        ' descending order. The device's RecentItemsCount sets how many are kept.
                        ' For example, with counts A=12, B=5 and C=9 and a limit of 2, the Recent
                        ' group shows A and then C.
                        Dim r = (From o In New XPQuery(Of Incoming)(uow) Where o.Carpet.Categorie.ENABLED = True AndAlso o.Carpet.Categorie.ShowInPopup
                                 Group By x = New With {.Category = o.Carpet.Categorie} Into g = Group
                                 Select x.Category, Items = g.Count).OrderByDescending(Function(z) z.Items).ToList.Take(Data.Controler.dbHelper.Defaults.CurrentDevice.RecentItemsCount)

                        ' Categories already placed under Recent are excluded from the type groups
                        ' below, so each category gets one tile.
                        Dim recentIds As New List(Of Guid)
                        For Each row In r
                            ' The tile's Tag carries the category OID. The context button handlers
                            ' and RefreshCategoryTiles match pre-orders and incomings to tiles
                            ' through it.
                            Dim t2 As CategoryTile = New CategoryTile With {.Name = row.Category.OID.ToString, .Text = row.Category.DESCRIPTION, .Tag = row.Category.OID, .ItemSize = DevExpress.XtraEditors.TileItemSize.Wide}
                            rg.Items.Add(t2)
                            recentIds.Add(row.Category.OID)
                        Next

                        ' Each enum value gets a group even when no category has that type. Unlike
                        ' the Recent group, these groups apply no ENABLED or ShowInPopup filter.
                        For Each ct As CategoryTypes In [Enum].GetValues(GetType(CategoryTypes))
                            Dim ng As New DevExpress.XtraEditors.TileGroup With {.Name = ct.ToString, .Visible = True, .Text = ct.ToString}
                            _tiles_categories.Groups.Add(ng)
                            ' Within a type group, tiles follow the category SORT value.
                            For Each item As Categorie In uow.Query(Of Categorie)().Where(Function(w) w.CategoryType = ct AndAlso Not recentIds.Contains(w.OID)).OrderBy(Function(o) o.SORT)
                                Dim t2 As CategoryTile = New CategoryTile With {.Name = item.OID.ToString, .Text = item.DESCRIPTION, .Tag = item.OID, .ItemSize = DevExpress.XtraEditors.TileItemSize.Wide}
                                ng.Items.Add(t2)
                            Next
                        Next

                    End Using

                    ' The same two context buttons serve every tile; a click identifies its tile
                    ' through e.DataItem.
                    _tiles_categories.ContextButtons.Add(cb_add)
                    _tiles_categories.ContextButtons.Add(cb_remove)
                End If

                Return _tiles_categories
            End Get
        End Property

        Private WithEvents _cb_add As DevExpress.Utils.ContextButton
        Private WithEvents _cb_remove As DevExpress.Utils.ContextButton
        ''' <summary>
        ''' Built once with a fresh Id, anchored to the right and placed at the far end of the text
        ''' panel. Its click is handled by cb_add_Click.
        ''' </summary>
        Private ReadOnly Property cb_add As DevExpress.Utils.ContextButton
            Get
                If Object.Equals(_cb_add, Nothing) Then
                    _cb_add = New DevExpress.Utils.ContextButton
                    With _cb_add
                        .Id = Guid.NewGuid
                        .AnchorAlignment = DevExpress.Utils.AnchorAlignment.Right
                        .Visibility = DevExpress.Utils.ContextItemVisibility.Visible
                        .AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Text
                        .AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Far
                        .ImageOptionsCollection.ItemNormal.Image = ImageHelper.ResizeImage(NortaVan.Core.Resources.Images.ButtonImages.Add, New System.Drawing.Size(24, 24), True)
                    End With

                    AddHandler _cb_add.Click, AddressOf cb_add_Click
                End If
                Return _cb_add
            End Get
        End Property
        ''' <summary>
        ''' Built the same way as cb_add, but placed at the near end, and its click is handled by
        ''' cb_remove_Click.
        ''' </summary>
        Private ReadOnly Property cb_remove As DevExpress.Utils.ContextButton
            Get
                If Object.Equals(_cb_remove, Nothing) Then
                    _cb_remove = New DevExpress.Utils.ContextButton
                    With _cb_remove
                        .Id = Guid.NewGuid
                        .AnchorAlignment = DevExpress.Utils.AnchorAlignment.Right
                        .Visibility = DevExpress.Utils.ContextItemVisibility.Visible
                        .AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Text
                        .AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Near
                        .ImageOptionsCollection.ItemNormal.Image = ImageHelper.ResizeImage(NortaVan.Core.Resources.Images.ButtonImages.Minus, New System.Drawing.Size(24, 24), True)
                    End With

                    AddHandler _cb_remove.Click, AddressOf cb_remove_Click
                End If
                Return _cb_remove
            End Get
        End Property

        ''' <summary>
        ''' Adds one unit of the clicked category to the focused row's pre-orders. The DirectCast
        ''' requires the focused document to be a Receipt. Pre-orders are edited only while the
        ''' receipt has no incomings; otherwise the click is ignored.
        ''' </summary>
        Private Sub cb_add_Click(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs)


            Dim item As DevExpress.XtraEditors.TileItem = e.DataItem
            Dim rowhandle As Integer = Me.View.FocusedRowHandle
            Dim Row As AppDocs = Me.View.GetRow(rowhandle)

            Select Case DirectCast(Row.Document, Model.Receipt).Incomings.Count = 0

                Case True
                    ' The tile Tag is compared as a Guid built from its string form.
                    Dim o As PreOrder = Row.PreOrders.Where(Function(x) x.Category.OID = New Guid(item.Tag.ToString)).FirstOrDefault
                    ' With no pre-order for the category, a new one starts at quantity 1; each
                    ' later click raises it by one, for example 1 to 2.
                    If Object.Equals(o, Nothing) Then
                        ' The category is loaded by key into the row's session so the new
                        ' pre-order refers to an object from that session.
                        o = New Model.PreOrder(Row.Appointment.Session) With {.AppDoc = Row, .Category = Row.Session.GetObjectByKey(GetType(Categorie), item.Tag), .Quantity = 1}
                        Row.PreOrders.Add(o)
                    Else
                        With o
                            .Quantity = .Quantity + 1
                        End With
                    End If
                    RefreshCategoryTiles()
                Case False
                    Exit Sub
            End Select

        End Sub
        ''' <summary>
        ''' Removes one unit of the clicked category from the focused receipt's pre-orders, again
        ''' only while the receipt has no incomings. A quantity that reaches 0 removes the pre-order
        ''' from the collection, for example 1 to 0 and then removed. Clicking a category with no
        ''' pre-order changes nothing except the tile refresh.
        ''' </summary>
        Private Sub cb_remove_Click(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs)

            Dim item As DevExpress.XtraEditors.TileItem = e.DataItem
            Dim rowhandle As Integer = Me.View.FocusedRowHandle
            Dim Row As AppDocs = Me.View.GetRow(rowhandle)

            Select Case DirectCast(Row.Document, Model.Receipt).Incomings.Count = 0

                Case True
                    Dim o As PreOrder = Row.PreOrders.Where(Function(x) x.Category.OID = New Guid(item.Tag.ToString)).FirstOrDefault
                    If Not Object.Equals(o, Nothing) Then
                        With o
                            .Quantity = .Quantity - 1
                        End With
                        If o.Quantity = 0 Then
                            Row.PreOrders.Remove(o)
                        End If
                    End If
                    RefreshCategoryTiles()
                Case False
                    Exit Sub
            End Select

        End Sub
        ''' <summary>
        ''' Updates the piece count on every category tile. The work is queued with BeginInvoke, so
        ''' it runs on the tile control's thread after the current event finishes and reads
        ''' whichever row is focused at that time. Each tile must be a CategoryTile, and the focused
        ''' document must be a Receipt.
        ''' </summary>
        Private Sub RefreshCategoryTiles()
            Me.Tiles_Categories.BeginInvoke(Sub()
                                                Dim ItemClear As Boolean = True

                                                Dim rowhandle As Integer = Me.View.FocusedRowHandle
                                                Dim Row As AppDocs = Me.View.GetRow(rowhandle)

                                                Select Case DirectCast(Row.Document, Model.Receipt).Incomings.Count = 0

                                                    Case True
                                                        ' Before any incomings exist, the counts come from
                                                        ' pre-order quantities.
                                                        Dim prders As XPCollection(Of PreOrder) = Row.PreOrders
                                                        For Each tg As DevExpress.XtraEditors.TileGroup In Tiles_Categories.Groups

                                                            For Each tt As CategoryTile In tg.Items
                                                                Dim o As PreOrder = prders.Where(Function(f) f.Category.OID = CType(tt.Tag, Guid)).FirstOrDefault
                                                                Select Case Object.Equals(o, Nothing)

                                                                    Case False
                                                                        tt.Pieces = o.Quantity
                                                                    ' ItemClear is always True, so this branch sets 0 on
                                                                    ' tiles whose category has no pre-order and clears
                                                                    ' counts left from the previously focused row.
                                                                    Case ItemClear
                                                                        tt.Pieces = 0
                                                                End Select
                                                            Next
                                                        Next

                                                    ' Once incomings exist, each tile counts the
                                                    ' incomings whose carpet belongs to its category.
                                                    ' For example, incomings in categories A, A and B
                                                    ' give tile A 2 pieces, tile B 1 piece and every
                                                    ' other tile 0.
                                                    Case False
                                                        Dim Receiptitems = CType(Row.Document, Model.Receipt).Incomings

                                                        For Each cg As DevExpress.XtraEditors.TileGroup In Tiles_Categories.Groups
                                                            For Each tt As CategoryTile In cg.Items
                                                                tt.Pieces = Receiptitems.Where(Function(f) f.Carpet.Categorie.OID = CType(tt.Tag, Guid)).Count
                                                            Next
                                                        Next

                                                End Select
                                            End Sub)
        End Sub
        ''' <summary>
        ''' Tile control of the focused delivery's carpets. It has a single group, which
        ''' RefreshCarpetTiles refills.
        ''' </summary>
        Private WithEvents _tiles_carpets As DevExpress.XtraEditors.TileControl
        Private ReadOnly Property Tiles_carpets As DevExpress.XtraEditors.TileControl
            Get
                If Object.Equals(_tiles_carpets, Nothing) Then
                    ' The control is styled, added to the layout's controls and given its one
                    ' group. It stays empty until a delivery row is focused.
                    _tiles_carpets = New DevExpress.XtraEditors.TileControl With {.Name = "dx_tilecontrol_outgoings", .Dock = DockStyle.Fill, .Visible = True}
                    _tiles_carpets.Orientation = System.Windows.Forms.Orientation.Horizontal
                    _tiles_carpets.IndentBetweenGroups = 11
                    With _tiles_carpets.ContextButtonOptions
                        .AnimationType = DevExpress.Utils.ContextAnimationType.ScaleFadeOut
                    End With
                    With _tiles_carpets
                        .Padding = New Padding(20)
                        .HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
                        .VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
                        .ItemSize = 125

                        .ShowGroupText = True
                        .AppearanceGroupText.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))

                        .RowCount = 6
                    End With

                    Editor.LayoutControl.Controls.Add(_tiles_carpets)
                    Dim eg As DevExpress.XtraEditors.TileGroup = New DevExpress.XtraEditors.TileGroup With {.Name = "Outgoings", .Visible = True, .Text = "Είδη παραστατικού"}
                    _tiles_carpets.Groups.Add(eg)

                End If
                Return _tiles_carpets
            End Get
        End Property

        ''' <summary>
        ''' Rebuilds group 0 with one wide tile for each outgoing of the focused row's Delivery.
        ''' Each tile shows the carpet OID, its value and its category description. This runs
        ''' synchronously, unlike the category refresh, and requires the focused document to be a
        ''' Delivery.
        ''' </summary>
        Private Sub RefreshCarpetTiles()
            Tiles_carpets.Groups(0).Items.Clear()

            Dim rowhandle As Integer = Me.View.FocusedRowHandle

            Dim Row As AppDocs = Me.View.GetRow(rowhandle)
            For Each o As Outgoing In DirectCast(Row.Document, Model.Delivery).Outgoings

                Dim tc As New CarpetTile With {.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide, .Text = o.Carpet.OID, .Value = o.Carpet.Value, .Category = o.Carpet.Categorie.DESCRIPTION}
                Tiles_carpets.Groups(0).Items.Add(tc)
            Next
        End Sub

#End Region

#Region "Procedures"

        Private Sub View_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs)
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            View = Nothing
        End Sub

        ''' <summary>
        ''' Supplies and accepts values for the grid's unbound amount columns. On read, deliveries
        ''' expose their own amounts and receipts show 0, except Advance, which shows the receipt's
        ''' ADVANCE. Other document types leave the value unset.
        ''' </summary>
        Private Sub View_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs)
            If e.IsGetData Then
                Select Case e.Column.FieldName
                    Case "Delivery_GrossAmount"
                        Dim Row As AppDocs = e.Row
                        If Row.isDelivery Then
                            e.Value = CType(Row.Document, Model.Delivery).GrossAmount
                        ElseIf Row.isReceipt Then
                            e.Value = 0.0
                        End If
                        Row = Nothing
                    Case "Delivery_Discount"
                        Dim Row As AppDocs = e.Row
                        If Row.isDelivery Then
                            e.Value = CType(Row.Document, Model.Delivery).Discount
                        ElseIf Row.isReceipt Then
                            e.Value = 0.0
                        End If
                        Row = Nothing
                    Case "Delivery_NetAmount"
                        Dim Row As AppDocs = e.Row
                        If Row.isDelivery Then
                            e.Value = CType(Row.Document, Model.Delivery).NetAmount
                        ElseIf Row.isReceipt Then
                            e.Value = 0.0
                        End If
                        Row = Nothing
                    Case "Delivery_Tax"
                        Dim Row As AppDocs = e.Row
                        If Row.isDelivery Then
                            e.Value = CType(Row.Document, Model.Delivery).Tax
                        ElseIf Row.isReceipt Then
                            e.Value = 0.0
                        End If
                        Row = Nothing
                    Case "Delivery_Payable"
                        Dim Row As AppDocs = e.Row
                        If Row.isDelivery Then
                            e.Value = CType(Row.Document, Model.Delivery).PayableAmount
                        ElseIf Row.isReceipt Then
                            e.Value = 0.0
                        End If
                        Row = Nothing
                    Case "Advance"
                        Dim Row As AppDocs = e.Row
                        If Row.isDelivery Then
                            e.Value = CType(Row.Document, Model.Delivery).Deposit
                        ElseIf Row.isReceipt Then
                            e.Value = CType(Row.Document, Model.Receipt).ADVANCE
                        End If
                        Row = Nothing
                    Case "Delivery_Total"
                        Dim Row As AppDocs = e.Row
                        If Row.isDelivery Then
                            e.Value = CType(Row.Document, Model.Delivery).Total
                        ElseIf Row.isReceipt Then
                            e.Value = 0.0
                        End If
                        Row = Nothing
                End Select
            ElseIf e.IsSetData Then
                ' Writes are ignored for printed documents. Each accepted write sets one amount
                ' and recomputes the chain from gross through discount, net, pre-tax, tax and
                ' payable to total.
                If Not CType(e.Row, AppDocs).Document.PRINTED Then
                    Select Case e.Column.FieldName
                        ' Accepted only for a delivery with a discount between 0 and the gross
                        ' amount. For example, with gross 100, other charges 0, a VAT fraction of
                        ' 0.24 and deposit 10, a discount of 20 gives rate 20, net 80, pre-tax 80,
                        ' tax 19.2, payable 99.2 and total 89.2.
                        Case "Delivery_Discount"
                            Dim Row As AppDocs = e.Row
                            If Row.isDelivery AndAlso (CType(Row.Document, Model.Delivery).GrossAmount >= e.Value AndAlso e.Value >= 0) Then
                                With CType(Row.Document, Model.Delivery)
                                    .Discount = e.Value
                                    .DiscountRate = Math.Round(.Discount / .GrossAmount * 100, 2)
                                    .NetAmount = .GrossAmount - .Discount
                                    .PreTaxAmount = .NetAmount + .OtherCharges
                                    ' dbHelper.Vat is called with the branch company's country,
                                    ' the accepter's tax status and the published date, and its
                                    ' result is used as a fraction that multiplies the pre-tax
                                    ' amount.
                                    .Tax = Math.Round(.PreTaxAmount * Data.Controler.dbHelper.Vat(.Branch.Company.City.Country, .ACCEPTER.TaxStatus, .PUBLISHED), 2)
                                    .PayableAmount = .PreTaxAmount + .Tax
                                    .Total = .PayableAmount - .Deposit
                                End With
                            End If
                            Row = Nothing
                        Case "Delivery_Payable"
                            Dim Row As AppDocs = e.Row
                            ' A payable amount above the gross plus VAT, rounded to two places, is
                            ' rejected. An accepted value is split backwards. For example, payable
                            ' 124 at 0.24 gives pre-tax 100 and tax 24. With no other charges, net
                            ' is 100, so against gross 120 the discount is 20 and the rate is
                            ' 16.67.
                            If Row.isDelivery AndAlso Not (e.Value > Math.Round(CType(Row.Document, Model.Delivery).GrossAmount * (1 + Data.Controler.dbHelper.Vat(CType(Row.Document, Model.Delivery).Branch.Company.City.Country, CType(Row.Document, Model.Delivery).ACCEPTER.TaxStatus, CType(Row.Document, Model.Delivery).PUBLISHED)), 2)) Then
                                With CType(Row.Document, Model.Delivery)
                                    .PayableAmount = e.Value
                                    .Tax = .PayableAmount - Math.Round(.PayableAmount / (1 + Data.Controler.dbHelper.Vat(.Branch.Company.City.Country, .ACCEPTER.TaxStatus, .PUBLISHED)), 2)
                                    .PreTaxAmount = .PayableAmount - .Tax
                                    .NetAmount = .PreTaxAmount - .OtherCharges
                                    .Discount = .GrossAmount - .NetAmount
                                    .DiscountRate = Math.Round(.Discount / .GrossAmount * 100, 2)
                                    .NetAmount = .GrossAmount - .Discount
                                    .Total = .PayableAmount - .Deposit
                                End With
                            End If
                            Row = Nothing
                        Case "Delivery_NetAmount"
                            Dim Row As AppDocs = e.Row
                            ' Net must lie between 0 and the gross amount. The discount is derived
                            ' from it, and the rest is recomputed forwards as in the discount
                            ' case.
                            If Row.isDelivery AndAlso (e.Value >= 0 AndAlso e.Value <= CType(Row.Document, Model.Delivery).GrossAmount) Then
                                With CType(Row.Document, Model.Delivery)
                                    .NetAmount = e.Value
                                    .Discount = .GrossAmount - .NetAmount
                                    .DiscountRate = Math.Round(.Discount / .GrossAmount * 100, 2)
                                    .PreTaxAmount = .NetAmount + .OtherCharges
                                    .Tax = Math.Round(.PreTaxAmount * Data.Controler.dbHelper.Vat(.Branch.Company.City.Country, .ACCEPTER.TaxStatus, .PUBLISHED), 2)
                                    .PayableAmount = .PreTaxAmount + .Tax
                                    .Total = .PayableAmount - .Deposit
                                End With
                            End If
                            Row = Nothing
                        Case "Delivery_Tax"
                            Dim Row As AppDocs = e.Row
                            ' Tax may range from 0 up to the gross times VAT, rounded. The pre-tax
                            ' amount is recovered as tax divided by the VAT fraction; for example,
                            ' tax 12 at 0.24 gives pre-tax 50. Net, discount, payable and total
                            ' are then rederived from that pre-tax amount.
                            If Row.isDelivery AndAlso (e.Value >= 0 AndAlso e.Value <= Math.Round(CType(Row.Document, Model.Delivery).GrossAmount * Data.Controler.dbHelper.Vat(CType(Row.Document, Model.Delivery).Branch.Company.City.Country, CType(Row.Document, Model.Delivery).ACCEPTER.TaxStatus, CType(Row.Document, Model.Delivery).PUBLISHED), 2)) Then
                                With CType(Row.Document, Model.Delivery)
                                    .Tax = e.Value
                                    .PreTaxAmount = Math.Round(.Tax / (Data.Controler.dbHelper.Vat(.Branch.Company.City.Country, .ACCEPTER.TaxStatus, .PUBLISHED) * 100) * 100, 2)
                                    .NetAmount = .PreTaxAmount - .OtherCharges
                                    .Discount = .GrossAmount - .NetAmount
                                    .DiscountRate = Math.Round(.Discount / .GrossAmount * 100, 2)
                                    .NetAmount = .GrossAmount - .Discount
                                    .PayableAmount = .PreTaxAmount + .Tax
                                    .Total = .PayableAmount - .Deposit
                                End With
                            End If
                            Row = Nothing
                        ' For a delivery, the deposit must lie between 0 and the payable amount,
                        ' and total becomes payable minus deposit. A receipt stores the value as
                        ' ADVANCE with no range check.
                        Case "Advance"
                            Dim Row As AppDocs = e.Row
                            If Row.isDelivery AndAlso (e.Value >= 0 AndAlso e.Value <= CType(Row.Document, Model.Delivery).PayableAmount) Then
                                With CType(Row.Document, Model.Delivery)
                                    .Deposit = e.Value
                                    .Total = .PayableAmount - .Deposit
                                End With
                            ElseIf Row.isReceipt AndAlso Not CType(Row.Document, Model.Receipt).PRINTED Then
                                With CType(Row.Document, Model.Receipt)
                                    .ADVANCE = e.Value
                                End With
                            End If
                            Row = Nothing
                        ' Columns not listed here return before payments are recalculated.
                        Case Else
                            Exit Sub
                    End Select
                    ' This also runs when a branch above rejected the value, so payments are
                    ' brought back in line with the current totals after any write to these
                    ' columns.
                    CalculatePayments(e.Row)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Keeps the payments of a Delivery in step with its Total. A delivery without outgoings
        ''' loses all its payments. Otherwise a single payment, in the default method, absorbs the
        ''' difference. For example, with total 89.2 and a card payment of 30, the default method's
        ''' payment becomes 59.2.
        ''' </summary>
        Private Sub CalculatePayments(ByVal Row As AppDocs)
            Dim doc As Model.Delivery = Row.Document
            Select Case doc.Outgoings.Count
                Case 0
                    ' Counting down keeps the remaining indexes valid if deleting a payment
                    ' removes it from the collection.
                    For i As Integer = doc.iPayments.Count - 1 To 0 Step -1
                        doc.iPayments(i).Delete()
                    Next
                    Editor.CurrencyManager.Refresh()
                    Exit Sub
            End Select

            ' The default method is the one with MyDataCode 5, unless a DocuTypeMatch for this
            ' document type and class names another method.
            Dim payMethod As PaymentMethod = doc.Session.Query(Of PaymentMethod)().Where(Function(x) x.MyDataCode = 5).FirstOrDefault
            Dim match As DocuTypeMatch
            Dim payment As iPayment
            match = (From x In New XPQuery(Of DocuTypeMatch)(doc.Session) Where x.DocumentType.OID = doc.TYPE.OID AndAlso x.Owner = doc.ClassInfo.FullName).FirstOrDefault
            If Not Object.Equals(match, Nothing) AndAlso Not match.OID = Guid.Empty Then payMethod = match.PaymentMethod

            payment = doc.iPayments.Where(Function(x) x.Method.OID = payMethod.OID).FirstOrDefault
            If Object.Equals(payment, Nothing) Then
                ' A missing default-method payment is created for the full total; any payments in
                ' other methods then remain in addition to it.
                payment = New iPayment(doc.Session) With {.Method = payMethod, .Value = doc.Total}
                doc.iPayments.Add(payment)
            Else
                Dim others As Decimal = doc.iPayments.Where(Function(x) x.Method.OID <> payMethod.OID).Sum(Function(z) z.Value)
                payment.Value = doc.Total - others
            End If
            ' Refreshing the currency manager makes the editor's bound controls show the changed
            ' payments and amounts.
            Editor.CurrencyManager.Refresh()
        End Sub

        ''' <summary>
        ''' For a row menu, the default menu is replaced by one with a delete item. When the click
        ''' lands on a receipt's price list cell, a submenu of enabled price lists is added. A
        ''' right-click outside any row, on the user menu, instead lists one add item for each
        ''' AppType, tagged with that type's Related class name for OnAddClick.
        ''' </summary>
        Public Sub View_PopupMenuShowing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs)
            If e.MenuType = DevExpress.XtraGrid.Views.Grid.GridMenuType.Row Then
                Dim rowMenu As New GridViewMenu(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView))
                Dim deleteItem As New DevExpress.Utils.Menu.DXMenuItem
                With deleteItem
                    .Caption = "Διαγραφή"
                    ' The row handle is captured when the menu opens, so the click acts on the row
                    ' that was right-clicked even if focus moves before the click.
                    .Tag = e.HitInfo.RowHandle
                    AddHandler deleteItem.Click, AddressOf OnDeleteClick
                End With
                rowMenu.Items.Add(deleteItem)
                e.Menu = rowMenu

                If e.HitInfo.InRowCell And Not Object.Equals(e.HitInfo.Column, Nothing) AndAlso e.HitInfo.Column.FieldName = "Document.Receipt.Pricelist.DESCRIPTION" AndAlso TypeOf CType(Me.View.GetRow(e.HitInfo.RowHandle), AppDocs).Document Is Model.Receipt Then
                    Dim pricesMenu As New DevExpress.Utils.Menu.DXPopupMenu With {.BeginGroup = True, .Caption = "Τιμοκατάλογος"}
                    For Each pl As Pricelist In (From x In New XPQuery(Of Pricelist)(CType(Editor.Datasource.session, oUnitOfWork)) Where x.ENABLED = True)
                        Dim priceItem As New DevExpress.Utils.Menu.DXMenuItem
                        With priceItem
                            .Caption = pl.DESCRIPTION
                            ' The tag pairs the chosen price list with the row handle for
                            ' OnPriceClick.
                            .Tag = New KeyValuePair(Of Pricelist, Integer)(pl, e.HitInfo.RowHandle)
                            AddHandler priceItem.Click, AddressOf OnPriceClick
                        End With
                        pricesMenu.Items.Add(priceItem)
                    Next
                    rowMenu.Items.Add(pricesMenu)
                End If
            ElseIf e.MenuType = DevExpress.XtraGrid.Views.Grid.GridMenuType.User AndAlso e.HitInfo.HitTest <> DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.ColumnButton AndAlso e.HitInfo.RowHandle < 0 Then
                Dim addMenu As New GridViewMenu(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView))
                For Each t As AppType In New XPQuery(Of AppType)(CType(Editor.Datasource.session, oUnitOfWork))
                    Dim typeItem As New DevExpress.Utils.Menu.DXMenuItem
                    With typeItem
                        .Caption = t.DESCRIPTION
                        .Tag = t.Related
                        AddHandler typeItem.Click, AddressOf OnAddClick
                    End With
                    addMenu.Items.Add(typeItem)
                    e.Menu = addMenu
                Next
            End If
        End Sub

        ''' <summary>
        ''' Sets the chosen price list on the receipt in the clicked row and redraws that row. A
        ''' printed document only gets a message and keeps its price list.
        ''' </summary>
        Private Sub OnPriceClick(ByVal sender As Object, ByVal e As EventArgs)
            Dim selected As KeyValuePair(Of Pricelist, Integer) = DirectCast(sender, DevExpress.Utils.Menu.DXMenuItem).Tag
            Dim docGrid As DevExpress.XtraGrid.GridControl = Me.Editor.LayoutControl.Controls("Documents")
            Dim docView As DevExpress.XtraGrid.Views.Grid.GridView = docGrid.MainView
            Dim Row As AppDocs = docView.GetRow(selected.Value)
            If Row.Document.PRINTED Then
                UiHelper.ShowMessageBox("Αλλαγή τιμοκαταλόγου", "Το παραστατικό είναι εκτυπωμένο δεν είναι δυνατό να αλλάξει ο τιμοκατάλογος", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Dim rc As Model.Receipt = Row.Document
                rc.Pricelist = selected.Key
                Me.View.RefreshRow(selected.Value)
                rc = Nothing
                docView = Nothing
                docGrid = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Focus and active-editor checks limit the reaction to user edits, so value changes made
        ''' during binding are ignored. The chosen hour group's Start and Finish are copied onto the
        ''' appointment before the new value is committed, and the currency manager refresh makes
        ''' the bound time editors show them.
        ''' </summary>
        Public Sub HourGroup_EditValueChanging(ByVal sender As Object, ByVal e As ChangingEventArgs)
            Dim zone As NortaVan.UI.BaseObjects.oGridLookupEdit = sender
            If zone.Focused Then
                If zone.IsEditorActive Then
                    Dim app As Model.Appointment = Me.Editor.Datasource
                    With app
                        .Start = CType(e.NewValue, Model.HourGroup).Start
                        .Finish = CType(e.NewValue, Model.HourGroup).Finish

                        Me.Editor.CurrencyManager.Refresh()
                    End With
                    app = Nothing
                End If
            End If
            zone = Nothing
        End Sub
        ''' <summary>
        ''' Same as HourGroup_EditValueChanging, but fills the appointment's alternative start and
        ''' finish times.
        ''' </summary>
        Public Sub AltHourGroup_EditValueChanging(ByVal sender As Object, ByVal e As ChangingEventArgs)
            Dim zone As NortaVan.UI.BaseObjects.oGridLookupEdit = sender
            If zone.Focused Then
                If zone.IsEditorActive Then
                    Dim app As Model.Appointment = Me.Editor.Datasource
                    With app
                        .AltStart = CType(e.NewValue, Model.HourGroup).Start
                        .AltFinish = CType(e.NewValue, Model.HourGroup).Finish

                        Me.Editor.CurrencyManager.Refresh()
                    End With
                    app = Nothing
                End If
            End If
            zone = Nothing
        End Sub
        ''' <summary>
        ''' The local Editor names the date control and hides the base member, so the helper's
        ''' editor is reached through Me.Editor. When the date really changes, each unprinted
        ''' document takes it as both its published date and its shipment start time. Any exception
        ''' is shown in a message box, and the Finally block always restores the cursor.
        ''' </summary>
        Private Sub DoDate_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs)

            Dim Editor As DevExpress.XtraEditors.DateEdit = sender
            Try
                Me.Editor.Cursor = Cursors.WaitCursor
                If Editor.EditorContainsFocus Then
                    If Editor.IsEditorActive Then
                        Dim app As Model.Appointment = Me.Editor.Datasource
                        If Not Object.Equals(e.NewValue, e.OldValue) Then


                            For Each rw As AppDocs In app.Documents
                                If Not rw.Document.PRINTED Then
                                    rw.Document.PUBLISHED = e.NewValue
                                    rw.Document.ShipmentStartTime = e.NewValue
                                End If
                                ' The grid row is refreshed by the document's index in
                                ' app.Documents, which assumes grid rows follow the collection
                                ' order.
                                Dim index As Integer = app.Documents.IndexOf(rw)
                                Me.View.RefreshRow(index)
                            Next
                        End If
                        Me.Editor.CurrencyManager.Refresh()
                    End If
                    Editor = Nothing

                End If

            Catch ex As Exception
                UiHelper.ShowMessageBox("Ελεγχος ημερομηνίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                Me.Editor.Cursor = Cursors.Default
            End Try
        End Sub

        ''' <summary>
        ''' When the route changes, each unprinted document takes the route's truck and that truck's
        ''' series. Its shipment start becomes its published date combined with the hour and minute
        ''' of app.Route's start time, with seconds 0; for example, a route starting at 08:30 gives
        ''' that day at 08:30:00.
        ''' </summary>
        Private Sub Route_EditValueChanging(ByVal sender As Object, ByVal e As ChangingEventArgs)
            Dim Editor As oGridLookupEdit = sender
            If Editor.EditorContainsFocus Then
                If Editor.IsEditorActive Then
                    Try
                        Dim app As Model.Appointment = Me.Editor.Datasource
                        If Not Object.Equals(e.NewValue, e.OldValue) Then

                            For Each rw As AppDocs In app.Documents.Where(Function(x) Not x.Document.PRINTED)
                                With rw
                                    If Not .Document.PRINTED Then
                                        .Document.Truck = CType(e.NewValue, Route).Truck
                                        .Document.SERIE = CType(e.NewValue, Route).Truck.SERIE

                                        .Document.ShipmentStartTime = New Date(.Document.PUBLISHED.Year, .Document.PUBLISHED.Month, .Document.PUBLISHED.Day, app.Route.StartTime.Hour, app.Route.StartTime.Minute, 0)
                                    End If
                                    Dim index As Integer = app.Documents.IndexOf(rw)
                                    Me.View.RefreshRow(index)
                                End With
                            Next
                            ' After the per-row refreshes, the whole view reloads its data and the
                            ' bound controls are refreshed.
                            Me.View.RefreshData()
                            Me.Editor.CurrencyManager.Refresh()

                        End If

                    Catch ex As Exception
                        UiHelper.ShowMessageBox("Ελεγχος οχήματος", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If
            End If

        End Sub
        ''' <summary>
        ''' Copies a newly chosen address to every unprinted receipt and delivery shown in the grid.
        ''' Rows are read by visible row handle from 0 to RowCount - 1, and other document types are
        ''' skipped. Clearing the address changes no document.
        ''' </summary>
        Private Sub DeliveryAddress_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim Editor As oGridLookupEdit = sender
            If Editor.EditorContainsFocus Then
                If Editor.IsEditorActive Then
                    Try
                        Dim Address As NortaVan.Data.PersistentObjects.Model.Address = Editor.EditValue
                        Dim app As Model.Appointment = Me.Editor.Datasource
                        If Not Object.Equals(Address, Nothing) Then
                            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = Grid.MainView
                            If View.RowCount > 0 Then
                                For i As Integer = 0 To View.RowCount - 1
                                    Dim Row As AppDocs = View.GetRow(i)
                                    With Row
                                        If Not .Document.PRINTED Then
                                            If TypeOf .Document Is Model.Receipt Then
                                                DirectCast(.Document, Model.Receipt).DeliveryAddress = Address
                                            ElseIf TypeOf .Document Is Model.Delivery Then
                                                DirectCast(.Document, Model.Delivery).DeliveryAddress = Address
                                            End If
                                        End If
                                    End With
                                    View.RefreshRow(i)
                                Next
                            End If
                            View = Nothing
                            ' The grid reloads its data source once all rows have been updated.
                            Grid.RefreshDataSource()
                        End If
                    Catch ex As Exception
                        UiHelper.ShowMessageBox("Ελεγχος οχήματος", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If
            End If
        End Sub

        ''' <summary>
        ''' Deletes the document of the right-clicked row after the user confirms. A printed
        ''' document is refused with a message. The deletion is committed at once through the row's
        ''' unit of work; on any error, the pending changes are dropped and the error is shown.
        ''' </summary>
        Private Sub OnDeleteClick(ByVal sender As Object, ByVal e As EventArgs)
            Dim rowHandle As Integer = CInt(DirectCast(sender, DevExpress.Utils.Menu.DXMenuItem).Tag)
            Dim docGrid As DevExpress.XtraGrid.GridControl = Me.Editor.LayoutControl.Controls("Documents")
            Dim docView As DevExpress.XtraGrid.Views.Grid.GridView = docGrid.MainView
            Dim Row As AppDocs = docView.GetRow(rowHandle)
            If Not Object.Equals(Row, Nothing) Then
                If Row.Document.PRINTED Then
                    UiHelper.ShowMessageBox("Διαγραφή παραστατικού", "Το παραστατικό είναι εκτυπωμένο δεν είναι δυνατό να διαγραφεί", System.Windows.Forms.MessageBoxButtons.OK, Global.System.Windows.Forms.MessageBoxIcon.Information)
                    Exit Sub
                End If
                If UiHelper.ShowMessageBox("Διαγραφή εγγραφής", "Θέλετε να διαγράψετε το παραστατικό ?", MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    Dim uow As oUnitOfWork = Row.Session
                    Try
                        ' The document is deleted before its AppDocs link row, and both deletions
                        ' go out in the same commit.
                        Row.Document.Delete()
                        Row.Delete()
                        ' Only the first AppMessage that points at this appointment is found, and
                        ' its link is cleared in the same commit.
                        Dim rec As Model.AppMessage = (From s In New XPQuery(Of Model.AppMessage)(Row.Session) Where s.Appointment.OID = DirectCast(Editor.Datasource, Model.Appointment).OID).FirstOrDefault

                        If Not Object.Equals(rec, Nothing) Then
                            rec.Appointment = Nothing
                        End If
                        uow.CommitChanges()
                    Catch ex As Exception
                        uow.DropChanges()
                        UiHelper.ShowMessageBox("Διαγραφή παραστατικού", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                    uow = Nothing
                End If
            End If
            docView = Nothing
            docGrid = Nothing
        End Sub
        ''' <summary>
        ''' The menu item's Tag holds an AppType's Related class name. Three names are handled: they
        ''' create a Receipt, Delivery or Sale in the appointment's session, wrap it in an AppDocs
        ''' and add it to the appointment's documents. Any other name adds nothing, and nothing is
        ''' committed here.
        ''' </summary>
        Private Sub OnAddClick(ByVal sender As Object, ByVal e As EventArgs)
            Dim docGrid As DevExpress.XtraGrid.GridControl = Me.Editor.LayoutControl.Controls("Documents")
            Dim docView As DevExpress.XtraGrid.Views.Grid.GridView = docGrid.MainView
            Dim rec As Model.Appointment = Me.Editor.Datasource

            Select Case DirectCast(sender, DevExpress.Utils.Menu.DXMenuItem).Tag

                Case "NortaVan.Data.PersistentObjects.Model.Receipt"

                    Dim itm As Model.Receipt = New Model.Receipt(rec.Session)

                    ' The AppType whose Related name equals the new object's class name supplies
                    ' the document type through its ServiceDocForRetail.
                    Dim atyp As AppType = (From t In New XPQuery(Of AppType)(rec.Session) Where t.Related = itm.ClassInfo.FullName).FirstOrDefault
                    With itm
                        .ACCEPTER = rec.Customer
                        .PUBLISHED = rec.DoDate
                        .Truck = rec.Route.Truck
                        ' The document type, address and price list are loaded by key into the
                        ' appointment's session, so the new document refers only to objects from
                        ' that session.
                        .TYPE = CType(rec.Session, oUnitOfWork).GetObjectByKey(GetType(DocumentType), atyp.ServiceDocForRetail.OID)
                        .DeliveryAddress = CType(rec.Session, oUnitOfWork).GetObjectByKey(GetType(Model.Address), rec.DeliveryAddress.OID)
                        ' Only receipts take a price list, which is the customer's own price list.
                        .Pricelist = CType(rec.Session, oUnitOfWork).GetObjectByKey(GetType(Pricelist), rec.Customer.Pricelist.OID)
                    End With
                    Dim detail As AppDocs = New AppDocs(rec.Session, rec, atyp, itm)
                    rec.Documents.Add(detail)

                Case "NortaVan.Data.PersistentObjects.Model.Delivery"

                    Dim itm As Model.Delivery = New Model.Delivery(rec.Session)
                    Dim athg As AppType = (From t In New XPQuery(Of AppType)(rec.Session) Where t.Related = itm.ClassInfo.FullName).FirstOrDefault
                    With itm
                        .ACCEPTER = rec.Customer
                        .PUBLISHED = rec.DoDate
                        .Truck = rec.Route.Truck
                        .TYPE = CType(rec.Session, oUnitOfWork).GetObjectByKey(GetType(DocumentType), athg.ServiceDocForRetail.OID)
                        .DeliveryAddress = CType(rec.Session, oUnitOfWork).GetObjectByKey(GetType(Model.Address), rec.DeliveryAddress.OID)
                    End With
                    Dim detail As AppDocs = New AppDocs(rec.Session, rec, athg, itm)
                    rec.Documents.Add(detail)

                Case "NortaVan.Data.PersistentObjects.Model.Sale"

                    Dim itm As Model.Sale = New Model.Sale(rec.Session)

                    Dim atyp As AppType = (From t In New XPQuery(Of AppType)(rec.Session) Where t.Related = itm.ClassInfo.FullName).FirstOrDefault
                    With itm
                        .ACCEPTER = rec.Customer
                        .PUBLISHED = rec.DoDate
                        .Truck = rec.Route.Truck
                        .TYPE = CType(rec.Session, oUnitOfWork).GetObjectByKey(GetType(DocumentType), atyp.ServiceDocForRetail.OID)
                        .DeliveryAddress = CType(rec.Session, oUnitOfWork).GetObjectByKey(GetType(Model.Address), rec.DeliveryAddress.OID)
                    End With
                    Dim detail As AppDocs = New AppDocs(rec.Session, rec, atyp, itm)
                    rec.Documents.Add(detail)

            End Select

        End Sub

#Region "Handlers"
        ''' <summary>
        ''' Restricts the delivery address lookup to the current customer's addresses. The filter
        ''' keeps rows whose Customer.OID is either the customer's OID or the fixed value written in
        ''' the filter string. It applies only if the hidden Customer.OID column added in the
        ''' constructor is present.
        ''' </summary>
        Private Sub oRecordEditor_BindingsApplied()
            Dim yp As NortaVan.UI.BaseObjects.oGridLookupEdit = Me.Editor.LayoutControl.Controls("Appointments_DeliveryAddress")

            Dim CustomerID As Guid = DirectCast(Me.Editor.Datasource, Model.Appointment).Customer.OID
            Dim s As String = String.Format("[Customer.OID] in ('00000000-0000-0000-0000-000000000000','{0}')", CustomerID.ToString)

            If Not Object.Equals(CType(yp, DevExpress.XtraEditors.GridLookUpEdit).Properties.View.Columns.ColumnByFieldName("Customer.OID"), Nothing) Then
                With CType(yp, DevExpress.XtraEditors.GridLookUpEdit).Properties.View.Columns.ColumnByFieldName("Customer.OID")
                    .FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo(s)
                End With
            End If
            yp = Nothing
        End Sub
        ''' <summary>
        ''' Opens the focused row's document in its own editor when a double-click lands on a row or
        ''' cell. Documents that are still new in their session are skipped. RefreshValue is passed
        ''' as the callback.
        ''' </summary>
        Public Sub Documents_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
            Dim shell As DevExpress.XtraGrid.Views.Grid.GridView = sender
            Dim alphaHitTestPoint As Point = shell.GridControl.PointToClient(Control.MousePosition)
            Dim hitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = shell.CalcHitInfo(alphaHitTestPoint)
            If hitInfo.InRow OrElse hitInfo.InRowCell Then
                If Not Object.Equals(shell.GetFocusedRow, Nothing) Then
                    Dim Order As Object = DirectCast(shell.GetFocusedRow, Model.AppDocs).Document
                    If Not DirectCast(shell.GetFocusedRow, Model.AppDocs).Session.IsNewObject(Order) Then
                        UiHelper.Editors.ShowEditor(Editor.EditorPage, Order, AddressOf RefreshValue, Nothing, True, False, True, False)
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Callback for the document editor. It reactivates this editor's page and does not use the
        ''' row argument; CancelChanges below does the same.
        ''' </summary>
        Public Sub RefreshValue(ByRef Row As Object)
            UiHelper.View.ActivateContainer(Editor.EditorPage)
        End Sub
        Public Sub CancelChanges(ByRef Row As Object)
            UiHelper.View.ActivateContainer(Editor.EditorPage)
        End Sub
#End Region

#End Region

    End Class

End Namespace
