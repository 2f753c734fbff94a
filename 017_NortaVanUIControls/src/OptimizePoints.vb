' Turns a polygon on a map into an ordered delivery round. When the user double-clicks a shape,
' its WKT outline goes to a SQL Server geography query that finds the customers inside it. Those
' customers are joined with their invoice history, a start point built from the branch company is
' placed in front of them, and the whole list is sent to the OSRM trip service. The returned trip
' is drawn on the Path layer, and each waypoint's position is written into Sort, which the grid
' sorts on. The map, grid, layers and report flyout are all created lazily on first access, and
' the constructor touches both documents first so that Map and Customers exist before anything
' else uses them.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraMap
Imports Osrm.Client
Imports Osrm.Client.Models
Imports DevExpress.Utils
Imports System.IO
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.UI.BaseObjects
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraSplashScreen
Imports System.Text
Imports DevExpress.XtraPrinting
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler
Imports LayerExt = NortaVan.UI.Controls.Layers
Imports AppButtons = NortaVan.Core.General.Buttons

''' <summary>
''' A split group with the map document on the left and the customer grid on the right. Its buttons
''' print reports, import polygons from FindPolygons, or export the grid to Excel.
''' </summary>
Public Class OptimizePoints
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.SplitGroup

    ''' <summary>
    ''' Backing field for uow. It is created on first use and reused by every later query in
    ''' OptimizeShape.
    ''' </summary>
    Dim _uow As NortaVan.Data.BaseObjects.oUnitOfWork
    Private ReadOnly Property uow As NortaVan.Data.BaseObjects.oUnitOfWork
        Get
            If Equals(_uow, Nothing) Then
                _uow = dbHelper.NewUnitOfWork
            End If
            Return _uow
        End Get
    End Property

    ''' <summary>
    ''' Holds the layer that carries the drawn route. The Path property creates it on first access.
    ''' </summary>
    Private WithEvents _Path As VectorItemsLayer
    Private _PlansLayer As LayerExt.RoutePlans

    ''' <summary>
    ''' The list bound to the grid. Optimize matches its positions one to one with the OSRM
    ''' waypoints, so its order must not change between the request and the Sort update.
    ''' </summary>
    Private Custs As New List(Of CustomerPoint)

    ''' <summary>
    ''' Sends every point in Custs, in list order, to the OSRM trip service. It draws the first
    ''' returned trip and stores each point's position in that trip in Sort.
    ''' </summary>
    Private Sub Optimize()
        Dim trips As Responses.TripResponse = Nothing
        Dim ol As IOverlaySplashScreenHandle = Nothing

        Try
            ' The overlay blocks the map while the request runs, and the Finally block closes it
            ' whichever way the method exits.
            ol = SplashScreenManager.ShowOverlayForm(Me.Map)
            ' Removes the previous route so that only the current trip is shown.
            CType(Path.Data, MapItemStorage).Items.Clear()

            ' Lat and Lon are strings with a comma decimal separator. CDbl parses them with the
            ' current culture.
            Dim waypoints As List(Of Osrm.Client.Location) = Custs.Select(Function(c) New Osrm.Client.Location(CDbl(c.Lat), CDbl(c.Lon))).ToList()
            Dim wayps As New List(Of Osrm.Client.Location)
            Dim rear As New List(Of Osrm.Client.Location)

            rear.AddRange(waypoints)

            ' If Custs is empty, no request is made, trips stays Nothing and nothing is drawn or
            ' sorted.
            If rear.Count > 0 Then
                Dim req = New TripRequest
                With req
                    .Coordinates = rear.ToArray()
                    .Steps = False
                    ' Steps = False leaves out turn-by-turn instructions. Overview "full" returns
                    ' the complete route geometry, which RoutePath turns into polyline points.
                    .Overview = "full"
                End With

                trips = UiHelper.osrm.Trip(req)
            End If

            If Not Object.Equals(trips, Nothing) Then
                ' Only the first trip in the response is drawn.
                Dim route As Osrm.Client.Models.Route = trips.Trips(0)
                Dim itx = Me.RoutePath(Color.Red, route)
                CType(Path.Data, MapItemStorage).Items.Add(itx)

                ' OSRM returns waypoints in input order, so Waypoints(i) belongs to Custs(i), and
                ' its WaypointIndex is that point's position in the optimized trip. For example,
                ' Custs [start, A, B] with indices [0, 2, 1] gets Sort 0, 2, 1, and the grid then
                ' shows start, B, A.
                For Each c As CustomerPoint In Custs
                    Try
                        ' Any error for one point is swallowed, and that point keeps its previous
                        ' Sort.
                        Dim i = Custs.IndexOf(c)
                        c.Sort = trips.Waypoints(i).WaypointIndex
                        ' Distance is reset to 0, so the Distance sum in the grid footer becomes
                        ' 0.
                        c.Distance = 0
                    Catch ex As Exception

                    End Try
                Next
                ' Makes the grid read the new Sort values again and re-sort ascending on that
                ' column.
                Customers.RefreshDataSource()
            End If
            SplashScreenManager.CloseOverlayForm(ol)

        Catch ex As Exception
            SplashScreenManager.CloseOverlayForm(ol)
            UiHelper.SendError("Φόρτωση πλάνου", ex)
        Finally
            SplashScreenManager.CloseOverlayForm(ol)
        End Try
    End Sub

    ''' <summary>
    ''' Collects the MapPath items of the map editor's active layer. DirectCast throws if that layer
    ''' is not a VectorItemsLayer.
    ''' </summary>
    Private ReadOnly Property Shapes As List(Of MapPath)
        Get
            Dim rs As New List(Of MapPath)

            Dim l = Map.MapEditor.ActiveLayer
            Dim vl = DirectCast(l, VectorItemsLayer)

            rs.AddRange(vl.Data.Items.Where(Function(o) TypeOf (o) Is MapPath).Select(Function(o) o).AsEnumerable)

            Return rs
        End Get
    End Property

    ''' <summary>
    ''' Tags are set in the constructor: 0 shows the report list, 1 opens FindPolygons, and 2
    ''' exports the grid to Excel.
    ''' </summary>
    Private Sub OptimizePoints_ButtonClick(sender As Object, e As ButtonEventArgs) Handles Me.ButtonClick
        ' Tag is an Object, and it is compared here with integer literals.
        Dim tt = CType(e.Button, WindowsUIButton).Tag

        If tt = 0 Then
            PrintFunction()
        ElseIf tt = 1 Then
            ' Opens the polygon finder and replaces its own double-click and button handlers with
            ' this class's handlers, so picked shapes are copied onto this map instead.
            Dim fp As New FindPolygons
            With fp
                .Parent = Me
                ' The finder's handlers are removed before the new ones are added, so only this
                ' class reacts to its events.
                RemoveHandler .Map.MapItemDoubleClick, AddressOf fp.Map_MapItemDoubleClick
                RemoveHandler .ButtonClick, AddressOf .FindPolygons_ButtonClick

                AddHandler .Map.MapItemDoubleClick, AddressOf FindMap_MapItemDoubleClick
                AddHandler .ButtonClick, AddressOf FindPolygons_ButtonClick
            End With
            UiHelper.View.ActivateContainer(fp)
        ElseIf tt = 2 Then
            Dim ol As IOverlaySplashScreenHandle = Nothing
            Try
                ol = SplashScreenManager.ShowOverlayForm(Me.Map)
                Dim docsPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                ' The name is stamped down to the minute as Customers_yyyyMMdd_HHmm.xlsx. Two
                ' exports within the same minute therefore get the same file name.
                Dim fn = String.Format("{0}\Customers_{1:yyyyMMdd_HHmm}.xlsx", docsPath, DateTime.Now)

                Customers.ExportToXlsx(fn)

                ' Opens Explorer on the documents folder so the user can find the exported file.
                Process.Start("explorer.exe", $"/n, /e, {docsPath}")
            Catch ex As Exception
                SplashScreenManager.CloseOverlayForm(ol)
                UiHelper.SendError("Εξαγωγή αρχείου", ex)
            Finally
                SplashScreenManager.CloseOverlayForm(ol)
            End Try
        End If
    End Sub

#Region "Reports"
    ''' <summary>
    ''' The flyout that lists report layouts. It is built once, and PrintFunction refills its items
    ''' each time it is shown.
    ''' </summary>
    Private WithEvents _Reports As FlyoutPanel
    ''' <summary>
    ''' Builds one vertical TileBar with a single group that holds a "New" item. PrintFunction
    ''' relies on Controls(0) being this TileBar and on Groups(0) being that group.
    ''' </summary>
    Public ReadOnly Property Reports As FlyoutPanel
        Get
            If _Reports Is Nothing Then
                _Reports = New FlyoutPanel
                Dim reportsBar = New DevExpress.XtraBars.Navigation.TileBar With {.Dock = DockStyle.Fill}
                With reportsBar
                    .Orientation = Orientation.Vertical
                    .Groups.Add(New DevExpress.XtraBars.Navigation.TileBarGroup With {.Text = "Διαθέσιμες αναφορές"})
                    .ItemCheckMode = TileItemCheckMode.None
                    .AllowSelectedItem = False
                    .ShowGroupText = True
                End With

                Dim tt = reportsBar.Groups(0).Items
                tt.Add(New DevExpress.XtraBars.Navigation.TileBarItem With {.Text = "Δημιουργία αναφοράς", .Tag = "New"})

                _Reports.Controls.Add(reportsBar)

                With _Reports
                    .Width = 320
                    ' The flyout is anchored to the form that hosts the grid document, so
                    ' DetailsDocument must already exist, which the constructor ensures.
                    .OwnerControl = DetailsDocument.Control.FindForm
                    .Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.Center
                    .Options.CloseOnOuterClick = True
                    .LookAndFeel.SetDefaultStyle()
                End With

                ' The handler is attached only once, because this block runs only on the first
                ' access.
                AddHandler reportsBar.ItemClick, AddressOf TileBar_ItemClick
            End If
            Return _Reports
        End Get
    End Property

    ''' <summary>
    ''' The item Tag is either "New" or the full path of a layout file placed there by
    ''' PrintFunction.
    ''' </summary>
    Private Sub TileBar_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs)
        Dim rr As String = e.Item.Tag

        ' The popup is hidden before the preview or designer opens.
        Me.Reports.HidePopup()
        Me.LoadReport(rr)
    End Sub

    ''' <summary>
    ''' Binds a new report to the grid's rows, then opens either the designer for a new layout or a
    ''' saved layout for preview or editing.
    ''' </summary>
    Private Sub LoadReport(Report As String)
        Dim ConfirmDelete As Boolean = True

        Dim r = New DevExpress.XtraReports.UI.XtraReport

        ' Reading rows through the view's row handles 0 to RowCount - 1 keeps the grid's current
        ' order, so the report follows the trip order in Sort.
        Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = Me.Customers.MainView
        Dim dxr As New List(Of CustomerPoint)
        For i = 0 To gv.RowCount - 1
            dxr.Add(gv.GetRow(i))
        Next
        r.DataSource = dxr

        Select Case Report
            Case "New"
                ' The designer's default file is NewReport.repx inside ReportsPath, so a saved
                ' layout appears in the next list built by PrintFunction.
                Using fr As New DevExpress.XtraReports.UserDesigner.XRDesignFormEx
                    With fr
                        .FileName = String.Format("{0}\NewReport.repx", ReportsPath)
                        .AllowTransparency = True
                        .Opacity = 50
                        .OpenReport(r)
                        .ShowDialog(DetailsDocument.Control.FindForm())
                    End With
                End Using
            Case Else
                Dim rep = Report
                ' A tag whose file no longer exists does nothing.
                If File.Exists(rep) Then
                    r.LoadLayout(rep)
                    ' The Select works on a Boolean. False, with Shift not held, opens a print
                    ' preview, and Case ConfirmDelete (True) matches when Shift is held and opens
                    ' the layout in the designer.
                    Select Case My.Computer.Keyboard.ShiftKeyDown
                        Case False
                            Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(r, False)

                            ' The text export options are set before the preview opens, so a text
                            ' export started from the preview uses this code page and plain text
                            ' mode.
                            r.ExportOptions.Text.Encoding = System.Text.Encoding.GetEncoding(737)
                            r.ExportOptions.Text.TextExportMode = TextExportMode.Text

                            printTool.ShowPreview()
                        Case ConfirmDelete
                            ' Errors raised while the designer is open are swallowed.
                            Using fr As New DevExpress.XtraReports.UserDesigner.XRDesignFormEx
                                Try
                                    With fr
                                        .FileName = rep

                                        .AllowTransparency = True
                                        .Opacity = 50
                                        .OpenReport(r)
                                        .ShowDialog(DetailsDocument.Control.FindForm())
                                    End With
                                Catch ex As Exception

                                End Try
                            End Using
                    End Select
                End If
        End Select
    End Sub
#End Region

#Region "Print"
    ''' <summary>
    ''' The folder is StartupPath\Layouts\&lt;base type name&gt;\&lt;Name&gt;\Reports. Here the
    ''' runtime type's base is SplitGroup and Name is "OptimizePoints", which gives
    ''' ...\Layouts\SplitGroup\OptimizePoints\Reports.
    ''' </summary>
    Private ReadOnly Property ReportsPath As String
        Get
            Return String.Format("{0}\Layouts\{1}\{2}\Reports", Application.StartupPath, MyBase.GetType.BaseType.Name, MyBase.Name)
        End Get
    End Property

    ''' <summary>
    ''' Makes sure the report folder exists, fills the flyout with one item per file in it, and
    ''' shows the flyout.
    ''' </summary>
    Private Sub PrintFunction()
        If Not Directory.Exists(ReportsPath) Then
            Directory.CreateDirectory(ReportsPath)
        End If

        Dim reportsBar As DevExpress.XtraBars.Navigation.TileBar = Me.Reports.Controls.Item(0)
        ' The group is cleared only when files exist. An empty folder keeps the existing items,
        ' while any file at all replaces the "New" item with the file list.
        If Directory.GetFiles(ReportsPath).Count > 0 Then
            CType(reportsBar.Groups(0).Items, CollectionBase).Clear()
        End If

        For Each fn In Directory.GetFiles(ReportsPath)
            Dim info As New FileInfo(fn)

            Dim Items = reportsBar.Groups(0).Items
            ' The caption drops the extension, so "Route.repx" becomes "Route". The Tag keeps the
            ' full path, which LoadReport handles in Case Else.
            Items.Add(New DevExpress.XtraBars.Navigation.TileBarItem With {.Text = info.Name.Replace(info.Extension, ""), .Tag = info.FullName})
        Next

        Me.Reports.ShowPopup()
    End Sub
#End Region

    ''' <summary>
    ''' Finds the customers inside the double-clicked polygon, keeps those with invoices from the
    ''' configured year onward, puts the branch start point at index 0, and passes the list to
    ''' Optimize.
    ''' </summary>
    Private Sub OptimizeShape(Item As MapPath)
        Try
            If Not Object.Equals(Custs, Nothing) Then Custs.Clear()

            Dim branchCompany = dbHelper.Defaults.CurrentBranch.Company
            ' The start point has an empty Guid as OID and Sort 0. Its coordinates get commas
            ' instead of dots to match the customer points and the parsing in Optimize.
            Dim startPoint As New CustomerPoint With {.OID = Guid.Empty, .Sort = 0, .Address = branchCompany.Address, .Area = branchCompany.City.DESCRIPTION, .AreaCode = branchCompany.AreaCode, .FullName = "ΑΦΕΤΗΡΙΑ - ΤΕΡΜΑΤΙΣΜΟΣ", .Lat = branchCompany.Lat.Replace(".", ","), .Lon = branchCompany.Lon.Replace(".", ","), .Region = ""}
            Custs.Insert(0, startPoint)

            ' The editor exports polygons as MULTIPOLYGON text, and these replacements turn the
            ' outer wrapper into a POLYGON: "MULTIPOLYGON (((x y, ...)))" becomes "POLYGON ((x y,
            ' ...))".
            Dim wkt = Item.ExportToWkt().Replace("MULTIPOLYGON (((", "POLYGON ((").Replace(")))", "))")
            ' SRID 4326 is WGS 84 latitude/longitude. The WKT goes in as parameter @p0 instead of
            ' being pasted into the SQL text.
            Dim geography = "geography::STGeomFromText(@p0, 4326)"
            ' ReorientObject reverses the ring orientation before STIntersects tests each
            ' customer's point. Lat and Lon are stored as text, so commas become dots before the
            ' cast, and nulls become '0', which places such customers at 0,0.
            Dim sql = String.Format("SELECT OID FROM (SELECT OID, ({0}).ReorientObject().STIntersects(geography::Point(cast(REPLACE(IsNull(Lat,'0'),',','.') as float), cast(REPLACE(IsNull(Lon,'0'),',','.') as float), 4326)) as IsTrue from Customers ) AS TBL Where IsTrue=1", geography)

            ' The WKT is passed as the only query parameter, which the SQL refers to as @p0.
            Dim result = uow.ExecuteQuery(sql, New DevExpress.Xpo.DB.QueryParameterCollection(New DevExpress.Data.Filtering.OperandValue(wkt)))
            ' Takes the first column of the first result set, which is each matching customer OID.
            Dim oids = result.ResultSet(0).Rows.Select(Function(o) New With {.OID = o.Values(0)}).ToList()

            If oids.Count > 0 Then
                Dim invoices As New DevExpress.Xpo.XPQuery(Of NortaVan.Data.PersistentObjects.Model.Invoice)(uow)

                ' For each ACCEPTER with invoices published in or after the configured year, this
                ' keeps the latest invoice year. A customer with invoices in years Y and Y+2 gets
                ' LastYear Y+2, and customers with no invoice in that range are not listed at all.
                Dim stats = invoices.Where(Function(i) i.PUBLISHED.Year >= CInt(dbHelper.Defaults.CurrentDevice.DB_StatsFrom)) _
                                    .GroupBy(Function(x) x.ACCEPTER) _
                                    .Select(Function(s) New With {.Client = s.Key, .LastYear = s.Max(Function(mxy) mxy.PUBLISHED.Year)}) _
                                    .OrderBy(Function(so) so.Client.OID) _
                                    .ThenBy(Function(so1) so1.LastYear) _
                                    .ToList()

                ' An inner join, so only customers that are both inside the polygon and in the
                ' invoice statistics become points. Both keys are Object, so boxed values are
                ' compared with Object equality.
                Me.Custs = stats.Join(oids.AsEnumerable,
                                      Function(c) CObj(c.Client.OID),
                                      Function(aaa) aaa.OID,
                                      Function(c, aaa) New CustomerPoint With {
                                          .OID = c.Client.OID,
                                          .FullName = c.Client.FullName,
                                          .Sort = 0,
                                          .Lat = c.Client.DotLat.Replace(".", ","),
                                          .Lon = c.Client.DotLon.Replace(".", ","),
                                          .Address = c.Client.Address,
                                          .Area = c.Client.Region.DESCRIPTION,
                                          .AreaCode = c.Client.AreaCode,
                                          .Region = c.Client.Region.DESCRIPTION,
                                          .Year = CShort(c.LastYear)}).AsEnumerable.ToList()

                ' The start point goes first in the list sent to OSRM, which keeps index 0
                ' reserved for it in the waypoint matching.
                Custs.Insert(0, startPoint)
                ' The grid is bound before Optimize, which then updates Sort on these same objects
                ' and refreshes the grid.
                Customers.DataSource = Custs
                Optimize()
            Else
                ' When no customer matches, the old route is removed and the grid is bound without
                ' calling OSRM.
                CType(Path.Data, MapItemStorage).Items.Clear()
                Custs.Insert(0, startPoint)
                Customers.DataSource = Custs
            End If
        Catch ex As Exception
            UiHelper.SendError("Βελτιστοποίηση", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a polyline from the route geometry with a 4-pixel stroke. The highlighted stroke is
    ''' the same as the normal one, so hovering does not change the line.
    ''' </summary>
    Private Function RoutePath(Color As Color, Route As Osrm.Client.Models.Route) As MapPolyline
        Dim rs As MapPolyline = Nothing
        Dim pl As New MapPolyline
        Dim pts() As GeoPoint

        With pl
            .Stroke = Color
            .StrokeWidth = 4
            .IsHitTestVisible = True
            .HighlightedStrokeWidth = 4
            .HighlightedStroke = Color
        End With

        ' The geometry exists only because Optimize asks for a "full" overview.
        pts = Route.Geometry.Select(Function(l) New GeoPoint(l.Latitude, l.Longitude)).ToArray()
        pl.Points.AddRange(pts)

        rs = pl
        Return rs
    End Function

    ''' <summary>
    ''' Handles double-clicks on this map. A double-clicked item that is not a MapPath makes the
    ''' cast throw, and that error is shown in a message box instead of being passed to
    ''' OptimizeShape.
    ''' </summary>
    Protected Friend Sub Map_MapItemDoubleClick(sender As Object, e As MapItemClickEventArgs)
        Try
            OptimizeShape(CType(e.Item, MapPath))
        Catch ex As Exception
            UiHelper.ShowMessageBox("Εισαγωγή πολυγώνου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Attached to the FindPolygons map by ButtonClick. It copies the picked shape's segments into
    ''' a new purple shape on this map's active layer, then switches back to this container.
    ''' </summary>
    Protected Friend Sub FindMap_MapItemDoubleClick(sender As Object, e As MapItemClickEventArgs)
        Try
            Dim shape As MapPath = New MapPath With {
                .Fill = Color.FromArgb(60, Color.Purple),
                .Stroke = Color.FromArgb(120, Color.Gray),
                .Segments = CType(e.Item, MapPath).Segments}
            Dim storage As MapItemStorage = CType(CType(Map.MapEditor.ActiveLayer, VectorItemsLayer).Data, MapItemStorage)

            storage.Items.Add(shape)
            ' Every item in the storage is simplified with tolerance 15, not only the one just
            ' added.
            Map.MapEditor.SimplifyItems(storage.Items.AsEnumerable, 15)
        Catch ex As Exception
            UiHelper.ShowMessageBox("Εισαγωγή πολυγώνου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            ' This container is reactivated only when it has a parent, whether or not the copy
            ' succeeded.
            If Not Object.Equals(MyBase.Parent, Nothing) Then CType(UiHelper.Manager.View, WindowsUIView).ActivateContainer(Me)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the FindPolygons buttons after ButtonClick rewires them. The Tag is converted to
    ''' AppButtons. EpilogiPoligonwn copies each selected shape onto this map, and Kleise does
    ''' nothing here.
    ''' </summary>
    Private Sub FindPolygons_ButtonClick(sender As Object, e As ButtonEventArgs)
        Dim fp As FindPolygons = CType(sender, FindPolygons)

        Select Case CType(CInt(CType(e.Button, WindowsUIButton).Tag), AppButtons)
            Case AppButtons.EpilogiPoligonwn
                ' With no shapefile loaded, the user is told that nothing was selected.
                If Object.Equals(fp.ShapeFile(), Nothing) Then
                    UiHelper.ShowMessageBox("Επιλογή πολυγώνων", "Δεν έχετε επιλέξει κανένα πολύγωνο", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Else
                    ' Each selected shape is copied with the same fill and stroke that
                    ' OnMapItemCreating gives to drawn shapes.
                    For Each item As MapItem In fp.ShapeFile().SelectedItems
                        Try
                            Dim shape As MapPath = New MapPath With {
                                .Fill = Color.FromArgb(60, Color.Purple),
                                .Stroke = Color.FromArgb(120, Color.Gray),
                                .Segments = CType(item, MapPath).Segments}
                            Dim storage As MapItemStorage = CType(CType(Map.MapEditor.ActiveLayer, VectorItemsLayer).Data, MapItemStorage)

                            storage.Items.Add(shape)
                        Catch ex As Exception
                            ' Selected items that are not MapPath make the cast throw and are
                            ' skipped.
                            Continue For
                        Finally
                            If Not Object.Equals(Me, Nothing) Then CType(UiHelper.Manager.View, WindowsUIView).ActivateContainer(Me)
                        End Try
                    Next
                End If
            Case AppButtons.Kleise

        End Select
    End Sub

    ''' <summary>
    ''' The document order matters. Touching MapDocument creates Map and touching DetailsDocument
    ''' creates Customers, which Reports and ReportsPath need later.
    ''' </summary>
    Sub New()
        MyBase.New(UiHelper.Manager.Container)

        Items.Add(MapDocument)
        Items.Add(DetailsDocument)
        ' The grid document gets 650 and the map document gets the rest of the screen width. On a
        ' 1920-pixel screen with a current map length of 1, the map gets 1920 - 1 - 650 = 1269.
        SetLength(GetDocument(0), My.Computer.Screen.Bounds.Width - GetLength(GetDocument(0)) - 650)
        SetLength(GetDocument(1), 650)
        ' Registering the group in ContentContainers lets ActivateContainer(Me) switch back to it
        ' from FindPolygons.
        UiHelper.View.ContentContainers.Add(Me)
        ' Name is also part of ReportsPath, so changing it moves the report folder.
        Name = "OptimizePoints"
        Subtitle = "Διανομή εντύπων"

        ' The Tags 0, 1 and 2 are the values that OptimizePoints_ButtonClick switches on.
        Dim btnPrint As New WindowsUIButton
        Dim btnImport, btnExport As WindowsUIButton

        With btnPrint
            .Caption = Core.Resources.Captions.Buttons.ResourceManager.GetString("Print")
            .Image = CType(Core.Resources.Images.ButtonImages.ResourceManager.GetObject("Print"), System.Drawing.Image)
            .ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
            .Tag = 0
        End With
        Me.Buttons.Add(btnPrint)

        btnImport = New WindowsUIButton
        With btnImport
            .Caption = Core.Resources.Captions.Buttons.ResourceManager.GetString("Import")
            .Image = CType(Core.Resources.Images.ButtonImages.ResourceManager.GetObject("Download"), System.Drawing.Image)
            .ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
            .Tag = 1
        End With
        Me.Buttons.Add(btnImport)

        btnExport = New WindowsUIButton
        With btnExport
            .Caption = Core.Resources.Captions.Buttons.ResourceManager.GetString("Export")
            .Image = CType(Core.Resources.Images.ButtonImages.ResourceManager.GetObject("ExportToXLSX"), System.Drawing.Image)
            .ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
            .Tag = 2
        End With
        Me.Buttons.Add(btnExport)

        With Map
            .Initialize(False)
        End With
    End Sub

    ''' <summary>
    ''' Creates the route plans layer for Map on first access and returns the same instance
    ''' afterwards.
    ''' </summary>
    Protected Friend ReadOnly Property PlansLayer As LayerExt.RoutePlans
        Get
            If Object.Equals(_PlansLayer, Nothing) Then
                _PlansLayer = New LayerExt.RoutePlans(Map)

            End If
            Return _PlansLayer
        End Get
    End Property

    ''' <summary>
    ''' A separate layer with its own storage that holds only the route polyline. The high ZIndex
    ''' draws it above lower layers, and with selection and highlighting off the line does not react
    ''' to clicks.
    ''' </summary>
    Public ReadOnly Property Path As VectorItemsLayer
        Get
            If _Path Is Nothing Then
                _Path = New VectorItemsLayer
                With _Path
                    .Data = New MapItemStorage
                    .ZIndex = 123
                    .EnableSelection = False
                    .EnableHighlighting = False
                End With
                Me.Map.Layers.Add(_Path)
            End If
            Return _Path
        End Get
    End Property

#Region "Map"
    Private _MapDocument As Document
    ''' <summary>
    ''' Wraps Map in a view document captioned "Χάρτης". It is created once and added to the group
    ''' by the constructor.
    ''' </summary>
    Public ReadOnly Property MapDocument As Document
        Get
            If _MapDocument Is Nothing Then
                _MapDocument = UiHelper.Manager.View.AddDocument(Map)

                _MapDocument.Caption = "Χάρτης"
            End If

            Return _MapDocument
        End Get
    End Property

    ''' <summary>
    ''' Map is configured between BeginInit and EndInit. The editor panel is shown so that users can
    ''' draw polygons, and double-clicking any item runs OptimizeShape through
    ''' Map_MapItemDoubleClick.
    ''' </summary>
    Private WithEvents _Map As oMapControl
    Protected Friend ReadOnly Property Map As oMapControl
        Get
            If _Map Is Nothing Then
                _Map = New oMapControl

                _Map.BeginInit()
                With _Map
                    .Dock = DockStyle.Fill
                    .NavigationPanelOptions.Visible = False
                    ' The starting zoom comes from the current device's GIS settings.
                    .Zoom(dbHelper.Defaults.CurrentDevice.GIS_ZoomLevel)
                    With .MapEditor
                        .ShowEditorPanel = True
                        AddHandler .MapItemCreating, AddressOf OnMapItemCreating
                        AddHandler .MapItemEditing, AddressOf OnMapItemEditing
                        AddHandler .MapItemEdited, AddressOf OnMapItemEdited
                    End With
                    AddHandler _Map.MapItemDoubleClick, AddressOf Map_MapItemDoubleClick
                End With
                _Map.EndInit()
            End If
            Return _Map
        End Get
    End Property

    ''' <summary>
    ''' Newly drawn shapes get a purple fill at alpha 60 and a gray stroke at alpha 120, the same
    ''' look as shapes imported from FindPolygons.
    ''' </summary>
    Private Sub OnMapItemCreating(ByVal sender As Object, ByVal e As MapItemCreatingEventArgs)
        e.Item.Fill = Color.FromArgb(60, System.Drawing.Color.Purple)
        e.Item.Stroke = Color.FromArgb(120, System.Drawing.Color.Gray)
    End Sub
    Private Sub OnMapItemEditing(ByVal sender As Object, ByVal e As DevExpress.XtraMap.MapItemEditingEventArgs)
        ' Only ModifyingShape actions whose hit item is a MapPath are handled. Other actions pass
        ' through unchanged.
        Select Case e.Action
            Case MapEditorAction.ModifyingShape
                If TypeOf CType(e.AdditionalInfo, EditableItemHitInfo).Item Is MapPath Then
                    Dim p = CType(CType(e.AdditionalInfo, EditableItemHitInfo).Item, MapPath).ExportToWkt()
                End If
        End Select
    End Sub
    Private Sub OnMapItemEdited(ByVal sender As Object, ByVal e As DevExpress.XtraMap.MapItemEditedEventArgs)
        ' Only the first edited item is examined, and only a MapPath or a MapRectangle is exported
        ' to WKT.
        If TypeOf e.Items(0) Is MapPath Then
            Dim s = CType(e.Items(0), MapPath).ExportToWkt
        ElseIf TypeOf e.Items(0) Is MapRectangle Then
            Dim s = CType(e.Items(0), MapRectangle).ExportToWkt
        End If
    End Sub
#End Region

#Region "Grid"
    Private _DetailsDocument As Document
    ''' <summary>
    ''' Wraps the Customers grid in a view document captioned "Δρομολόγια". Reports uses its form as
    ''' the owner of the flyout.
    ''' </summary>
    Public ReadOnly Property DetailsDocument As Document
        Get
            If Equals(_DetailsDocument, Nothing) Then
                _DetailsDocument = UiHelper.Manager.View.AddDocument(Customers)

                _DetailsDocument.Caption = "Δρομολόγια"
            End If

            Return _DetailsDocument
        End Get
    End Property

    Private WithEvents _Customers As GridControl
    ''' <summary>
    ''' A read-only grid whose columns are bound by field name to CustomerPoint properties. The
    ''' footer shows a count on FullName and a sum on the hidden Distance column.
    ''' </summary>
    Protected Friend ReadOnly Property Customers As GridControl
        Get
            If _Customers Is Nothing Then
                _Customers = New GridControl
                _Customers.MainView = New DevExpress.XtraGrid.Views.Grid.GridView

                ' A focus change pans the map to the selected customer.
                AddHandler CType(_Customers.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowObjectChanged, AddressOf dx_views_details_FocusedRowObjectChanged
                With CType(_Customers.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                    .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
                    .OptionsBehavior.Editable = False
                    With .OptionsSelection
                        .EnableAppearanceFocusedCell = False
                        .EnableAppearanceFocusedRow = True
                    End With
                    With .OptionsView
                        .ShowFooter = True

                    End With

                    Dim col_OID As DevExpress.XtraGrid.Columns.GridColumn = .Columns.AddField("OID")
                    Dim col_FullName As DevExpress.XtraGrid.Columns.GridColumn = .Columns.AddField("FullName")
                    Dim col_Sort As DevExpress.XtraGrid.Columns.GridColumn = .Columns.AddField("Sort")
                    Dim col_Distance As DevExpress.XtraGrid.Columns.GridColumn = .Columns.AddField("Distance")
                    Dim col_Address As DevExpress.XtraGrid.Columns.GridColumn = .Columns.AddField("Address")
                    Dim col_AreaCode As DevExpress.XtraGrid.Columns.GridColumn = .Columns.AddField("AreaCode")
                    Dim col_Area As DevExpress.XtraGrid.Columns.GridColumn = .Columns.AddField("Region")
                    Dim col_Year As DevExpress.XtraGrid.Columns.GridColumn = .Columns.AddField("Year")

                    With col_FullName
                        .Visible = True
                        .Caption = "Ονοματεπώνυμο"
                        .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem With {.SummaryType = DevExpress.Data.SummaryItemType.Count, .FieldName = "FullName"})
                        .OptionsColumn.AllowSort = DefaultBoolean.True
                        .OptionsFilter.AllowFilter = False
                    End With

                    With col_Address
                        .Visible = True
                        .Caption = "Διεύθυνση"
                        .OptionsColumn.AllowSort = DefaultBoolean.True
                        .OptionsFilter.AllowFilter = False
                    End With

                    With col_Year
                        .Visible = True
                        .Caption = "Ετος"
                        .OptionsColumn.AllowSort = DefaultBoolean.True
                        .OptionsFilter.AllowFilter = False
                        .MaxWidth = 50
                        .MinWidth = 50
                    End With

                    With col_AreaCode
                        .Visible = True
                        .Caption = "Τ.Κ."
                        .OptionsColumn.AllowSort = DefaultBoolean.True
                        .OptionsFilter.AllowFilter = False
                    End With

                    With col_Area
                        .Visible = True
                        .Caption = "Περιοχή"
                        .OptionsColumn.AllowSort = DefaultBoolean.True
                        .OptionsFilter.AllowFilter = False
                    End With

                    ' The Sort column sorts ascending, so once Optimize fills Sort the rows appear
                    ' in trip order, with the start point (Sort 0) first.
                    With col_Sort
                        .Visible = True
                        .OptionsColumn.FixedWidth = True
                        .Width = 40
                        .OptionsColumn.ShowCaption = False
                        .OptionsFilter.AllowFilter = False
                        .OptionsColumn.AllowSort = DefaultBoolean.True
                        .OptionsFilter.AllowFilter = False
                        .SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                        .AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                        .AppearanceCell.Options.UseTextOptions = True
                    End With

                    ' Distance is hidden, but its sum summary is still calculated for the footer.
                    With col_Distance
                        .Visible = False
                        .OptionsColumn.FixedWidth = True
                        .Width = 40
                        .OptionsColumn.ShowCaption = False
                        .OptionsFilter.AllowFilter = False
                        .OptionsColumn.AllowSort = DefaultBoolean.True
                        .OptionsFilter.AllowFilter = False
                        .AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                        .AppearanceCell.Options.UseTextOptions = True
                        .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem With {.SummaryType = DevExpress.Data.SummaryItemType.Sum, .FieldName = "Distance"})
                    End With
                End With
            End If
            Return _Customers
        End Get
    End Property

    ''' <summary>
    ''' The map moves only when the grid control itself has focus, so focus changes caused by
    ''' rebinding or refreshing leave the map where it is.
    ''' </summary>
    Private Sub dx_views_details_FocusedRowObjectChanged(sender As Object, e As FocusedRowObjectChangedEventArgs)
        If TypeOf e.Row Is CustomerPoint AndAlso sender.GridControl.Focused Then
            Dim cust As CustomerPoint = CType(e.Row, CustomerPoint)
            Me.Map.CurrentLocation = Google.StringToGeoPoint(cust.Lat, cust.Lon)
        End If
    End Sub

#End Region

End Class
