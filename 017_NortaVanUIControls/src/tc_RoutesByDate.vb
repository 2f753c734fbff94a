' Shows one tile per appointment date and imports recent appointments from an external SQL Server
' database into the local store. The container builds its tiles from the lazily created unit of
' work, grouping local appointments by date. The Import action opens a second XPO data layer on a
' connection built from the first stored connection row. It reads agenda rows from the last seven
' days onward and matches or creates the local profession, tax office, region, customer, route and
' appointment for each, then commits them. When the import finishes, the tiles are rebuilt.
' Clicking a tile opens a route view for that date and reloads each route's map layer.
Imports DevExpress.Xpo
Imports System.Device.Location
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors.ButtonPanel
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Core.Resources.Images
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.Orbit
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Utils.MyData

Public Class tc_RoutesByDate
    Inherits TileContainer

    ''' <summary>
    ''' Backing field for uow, created on first access. All local queries, lookups and new objects
    ''' in this container share it, so objects created during import can be related to ones already
    ''' loaded for the tiles.
    ''' </summary>
    Private _uow As oUnitOfWork = Nothing
    Public ReadOnly Property uow() As oUnitOfWork
        Get
            If Object.Equals(_uow, Nothing) Then _uow = dbHelper.NewUnitOfWork
            Return _uow
        End Get
    End Property
    ''' <summary>
    ''' Sets up the tile layout, registers the container with the view and fills its buttons and
    ''' tiles. Then it adds the Import action, which is enabled only when canSynchWithOrbitFunction
    ''' returns True.
    ''' </summary>
    Public Sub New()
        ' Runs InitializeTiles before the action is added, so the uow property creates the unit of
        ' work already during construction.
        MyBase.New(UiHelper.Manager.Container)

        '' Initialize Properties

        Me.Properties.Orientation = Orientation.Vertical
        Me.Properties.ItemSize = dbHelper.Defaults.CurrentDevice.UI_TileSize
        Me.Properties.ItemPadding = New Padding(12, 8, 12, 8)
        Me.Properties.AllowDrag = DevExpress.Utils.DefaultBoolean.True
        Me.Properties.ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.None
        Me.Subtitle = "Δρομολόγια - Επιλογή ημερομηνίας"
        Me.Properties.ShowGroupText = DevExpress.Utils.DefaultBoolean.False

        ' Add the container to the View and load tiles to it.
        UiHelper.View.ContentContainers.Add(Me)
        Me.Properties.Padding = New Padding(12, 12, 12, 12)
        ' Seven columns, so with vertical orientation the date tiles are laid out seven per row.
        Me.Properties.ColumnCount = 7

        ' Fill the buttons collection and initialize tiles
        InitializeButtons()
        InitializeTiles()

        ' DelegateAction asks canSynchWithOrbitFunction whether the action can run and calls
        ' SynchWithOrbitFunction when it is clicked.
        Dim cmdSynch = New DelegateAction(AddressOf canSynchWithOrbitFunction, AddressOf SynchWithOrbitFunction) With {.Caption = "Εισαγωγή", .Type = ActionType.Navigation, .Edge = ActionEdge.Default, .Behavior = ActionBehavior.HideBarOnClick, .Image = ButtonImages.Import}
        Me.Actions.Add(cmdSynch)
    End Sub

    ''' <summary>
    ''' Enables import when at least one stored connection row exists. The Integer count converts
    ''' implicitly to Boolean, so zero rows gives False and any other count gives True.
    ''' </summary>
    Function canSynchWithOrbitFunction() As Boolean
        Return (New XPCollection(Of dbConnection)(uow)).Count
    End Function

    ''' <summary>
    ''' Builds the SQL Server connection string from the first stored connection row. It relies on
    ''' such a row existing, which is the condition canSynchWithOrbitFunction checks before the
    ''' action can run.
    ''' </summary>
    Private Function GetCnnString() As String
        Dim res As String = Nothing

        Dim cnn = New XPCollection(Of dbConnection)(uow).Select(Function(c) c).FirstOrDefault
        ' When Security is True, the overload without user name and password is used; when False,
        ' the user name and password overload is used.
        Select Case cnn.Security
            Case True
                ' Square brackets are stripped from the database name, so a stored "[Db1]" becomes
                ' "Db1".
                res = DevExpress.Xpo.DB.MSSqlConnectionProvider.GetConnectionString(cnn.ServerName, cnn.Database.ToString.Replace("[", "").Replace("]", ""))
            Case False
                res = DevExpress.Xpo.DB.MSSqlConnectionProvider.GetConnectionString(cnn.ServerName, cnn.UserName, cnn.Password, cnn.Database.ToString.Replace("[", "").Replace("]", ""))
        End Select

        ' Appends the two TLS settings as Boolean text, for example
        ' ";Encrypt=True;TrustServerCertificate=False".
        res = $"{res};Encrypt={cnn.Encrypt.ToString};TrustServerCertificate={cnn.TrustServerCertificate.ToString}"

        Return res
    End Function

    ''' <summary>
    ''' Imports agenda rows one at a time and counts how many were committed and how many failed. A
    ''' failure on one row is caught inside the loop, so the remaining rows are still processed.
    ''' Failures outside the loop, such as a bad connection, end the import early and are shown in
    ''' an error box.
    ''' </summary>
    Public Sub SynchWithOrbitFunction()
        Dim splashHandle As DevExpress.XtraSplashScreen.IOverlaySplashScreenHandle = Nothing

        Dim errors As Integer = 0
        Dim syncronized As Integer = 0
        Try
            splashHandle = DevExpress.XtraSplashScreen.SplashScreenManager.ShowOverlayForm(CType(Manager.ContainerControl, Control))
            Dim xpDictionary As DevExpress.Xpo.Metadata.ReflectionDictionary

            Dim cnnString As String = GetCnnString()
            ' AutoCreateOption.None means no connection-time schema creation on the external
            ' database.
            Dim mConnection = DirectCast(DevExpress.Xpo.XpoDefault.GetConnectionProvider(cnnString, DevExpress.Xpo.DB.AutoCreateOption.None), DevExpress.Xpo.DB.ConnectionProviderSql)
            xpDictionary = New DevExpress.Xpo.Metadata.ReflectionDictionary()
            ' Every persistent class in the assembly that holds Ajenda is collected into a
            ' separate dictionary. That dictionary is bound to its own data layer, so these
            ' classes read from the external database and not from the application's default
            ' layer.
            Dim asmNortaVan As System.Reflection.Assembly = GetType(NortaVan.Data.Orbit.Model.Ajenda).Assembly
            Dim classes As DevExpress.Xpo.Metadata.XPClassInfo() = xpDictionary.CollectClassInfos(asmNortaVan)

            Dim xpoData As New DevExpress.Xpo.SimpleDataLayer(xpDictionary, mConnection)
            Using orbitUow As New DevExpress.Xpo.UnitOfWork(xpoData)
                orbitUow.UpdateSchema(asmNortaVan)

                ' Loads all agenda rows dated seven days before today or later, including future
                ' dates. The list is fully materialized before the loop starts.
                Dim ajlist = New XPQuery(Of NortaVan.Data.Orbit.Model.Ajenda)(orbitUow).Where(Function(i) i.AjDate >= Date.Today.AddDays(-7)).ToList
                For Each drj As NortaVan.Data.Orbit.Model.Ajenda In ajlist
                    ' Defaults to midnight today, so a row with a blank estimated time gets its
                    ' arrival at 00:00 on its own date.
                    Dim workHour As Date = Today

                    Try

                        Dim currentAP As New SynchData(drj)
                        If drj.AjEstTime.Trim.Length > 0 Then
                            ' The text is parsed only to take its hour and minute. For example,
                            ' "09:45" on a 2-hour... rather: "09:45" with AjDate at midnight gives
                            ' an arrival of AjDate + 9h 45m. Text that cannot be parsed throws and
                            ' counts as an error for this row.
                            workHour = Convert.ToDateTime(drj.AjEstTime)
                        End If
                        Dim ArrivalTime As Date = drj.AjDate.AddHours(workHour.Hour).AddMinutes(workHour.Minute)
                        ' Each local object is looked up by the key it would have if it had been
                        ' imported earlier. The appointment uses the agenda row's OID text; the
                        ' customer and route use GetOID of their numeric codes; the region uses
                        ' the place's OID text. Profession and tax office are matched by trimmed
                        ' description.
                        Dim cAP = (From a In New XPQuery(Of Appointment)(uow) Where a.OID = New Guid(drj.OID)).FirstOrDefault
                        Dim cCustomer = (From a In New XPQuery(Of Customer)(uow) Where a.OID = SynchData.GetOID(drj.AjPelates)).FirstOrDefault
                        Dim cRoute = (From a In New XPQuery(Of Route)(uow) Where a.OID = SynchData.GetOID(currentAP.Dromolog.BaID)).FirstOrDefault
                        Dim cRegion = (From a In New XPQuery(Of Region)(uow) Where a.OID = New Guid(currentAP.Places.OID)).FirstOrDefault
                        Dim cProfession = (From a In New XPQuery(Of Profession)(uow) Where a.DESCRIPTION = currentAP.Pelates.PelEpag.Trim).FirstOrDefault
                        Dim cTaxOffice = (From a In New XPQuery(Of TaxOffice)(uow) Where a.DESCRIPTION = currentAP.Pelates.PelDoy.Trim).FirstOrDefault

                        If Object.Equals(cProfession, Nothing) Then
                            cProfession = New Profession(uow)
                            cProfession.OID = Guid.NewGuid
                            cProfession.DESCRIPTION = currentAP.Pelates.PelEpag
                            cProfession.ENABLED = True
                        End If

                        If Object.Equals(cTaxOffice, Nothing) Then
                            cTaxOffice = New TaxOffice(uow)
                            cTaxOffice.OID = Guid.NewGuid
                            cTaxOffice.DESCRIPTION = currentAP.Pelates.PelDoy
                            cTaxOffice.ENABLED = True
                        End If

                        ' A missing region is created with zero coordinates. Its sector, city,
                        ' warehouse and municipality are set by key lookup with Guid.Empty.
                        If Object.Equals(cRegion, Nothing) Then
                            cRegion = New Region(uow)
                            cRegion.OID = SynchData.GetOID(currentAP.Places.PlCode)
                            cRegion.DESCRIPTION = currentAP.Places.PlName
                            cRegion.ENABLED = True
                            cRegion.Sector = uow.GetObjectByKey(Of Sector)(Guid.Empty)
                            cRegion.City = uow.GetObjectByKey(Of City)(Guid.Empty)
                            cRegion.CODE = currentAP.Places.PlCode
                            cRegion.Lat = "0"
                            cRegion.Lon = "0"
                            cRegion.Warehouse = uow.GetObjectByKey(Of Warehouse)(Guid.Empty)
                            cRegion.Municipality = uow.GetObjectByKey(Of Municipality)(Guid.Empty)

                        End If

                        If Object.Equals(cCustomer, Nothing) Then
                            ' Coordinates are converted to latitude and longitude only when both
                            ' values are nonzero. For example, X=0 and Y=4200000 leaves the point
                            ' at 0,0.
                            Dim PelCoordX As Double = Convert.ToDouble(currentAP.Pelates.PelCoordX)
                            Dim PelCoordY As Double = Convert.ToDouble(currentAP.Pelates.PelCoordY)
                            Dim worldCoord As GeoCoordinate = New GeoCoordinate(0, 0)
                            If Not (PelCoordX = 0 Or PelCoordY = 0) Then worldCoord = SpatialReference.GreekGrid.GreekToWorld(PelCoordX, PelCoordY)

                            cCustomer = New Customer(uow, New Guid(currentAP.Pelates.OID), currentAP.Pelates.PelCode) With {
                                .LastName = currentAP.Pelates.PelName,
                                .Profession = cProfession,
                                .Address = currentAP.Pelates.PelAddr,
                                .Lat = worldCoord.Latitude.ToString(),
                                .Lon = worldCoord.Longitude.ToString(),
                                .Remark1 = currentAP.Pelates.PelSxolia,
                                .Remark2 = currentAP.Pelates.PelDromol,
                                .HomePhone = currentAP.Pelates.PelTel1,
                                .WorkPhone = currentAP.Pelates.PelTel2,
                                .MobilePhone = currentAP.Pelates.PelTel3,
                                .Active = True,
                                .TaxOffice = cTaxOffice,
                                .Region = cRegion
                            }
                        Else
                            Dim PelCoordX As Double = Convert.ToDouble(currentAP.Pelates.PelCoordX)
                            Dim PelCoordY As Double = Convert.ToDouble(currentAP.Pelates.PelCoordY)
                            Dim worldCoord As GeoCoordinate = New GeoCoordinate(0, 0)
                            If Not (PelCoordX = 0 Or PelCoordY = 0) Then worldCoord = SpatialReference.GreekGrid.GreekToWorld(PelCoordX, PelCoordY)

                            ' Existing customers get all text fields refreshed from the external
                            ' data. Lat and Lon are overwritten only while they are still "0", so
                            ' coordinates already set locally are kept.
                            With cCustomer
                                .OID = New Guid(currentAP.Pelates.OID)
                                .LastName = currentAP.Pelates.PelName
                                .Profession = cProfession
                                .Address = currentAP.Pelates.PelAddr
                                If .Lat = "0" Then .Lat = worldCoord.Latitude.ToString()
                                If .Lon = "0" Then .Lon = worldCoord.Longitude.ToString()
                                .Remark1 = currentAP.Pelates.PelSxolia
                                .Remark2 = currentAP.Pelates.PelDromol
                                .HomePhone = currentAP.Pelates.PelTel1
                                .WorkPhone = currentAP.Pelates.PelTel2
                                .MobilePhone = currentAP.Pelates.PelTel3
                                .Active = True
                                .Counter = currentAP.Pelates.PelCode
                                .TaxOffice = cTaxOffice
                                .Region = cRegion
                            End With
                        End If

                        ' A new route gets fixed defaults. Times sit on a 1899-12-30 base date, so
                        ' only the time of day matters: a 07:30 start, 10 minutes delivery, 15
                        ' minutes extra and 30-minute windows on both sides. It also gets a random
                        ' color and white text.
                        If Object.Equals(cRoute, Nothing) Then
                            cRoute = New Route(uow) With {
                                .OID = New Guid(currentAP.Dromolog.OID),
                                .DESCRIPTION = currentAP.Dromolog.BaName,
                                .ENABLED = True,
                                .DrawPath = True,
                                .DrawPins = True,
                                .StartTime = New Date(1899, 12, 30, 7, 30, 0),
                                .DeliveryTime = New Date(1899, 12, 30, 0, 10, 0),
                                .ExtraTime = New Date(1899, 12, 30, 0, 15, 0),
                                .TimeFrameBefore = New Date(1899, 12, 30, 0, 30, 0),
                                .TimeFrameAfter = New Date(1899, 12, 30, 0, 30, 0),
                                .StartPoint_Lat = "37,9838096",
                                .EndPoint_Lat = "37,9838096",
                                .StartPoint_Lon = "23,7275388",
                                .EndPoint_Lon = "23,7275388",
                                .COLOR = RandomColors.RandomRGBColor.ToArgb,
                                .ForeColor = System.Drawing.Color.White.ToArgb}
                        End If

                        If Object.Equals(cAP, Nothing) Then
                            cAP = New Appointment(uow) With {
                                .OID = New Guid(drj.OID),
                                .Counter = drj.ID,
                                .DoDate = drj.AjDate,
                                .Created = drj.AjCallDate,
                                .Updated = drj.LastUpdate,
                                .Quantity = Convert.ToInt32(drj.AjCarpets),
                                .Route = cRoute,
                                .Customer = cCustomer,
                                .HourGroup = uow.GetObjectByKey(Of HourGroup)(Guid.Empty),
                                .Description = currentAP.Pelates.PelDrSxol,
                                .Sort = drj.AjCode,
                                .Arrival = ArrivalTime
                                }
                        Else
                            ' An existing appointment is rewritten only when its date or its
                            ' customer differs from the external row. A change to any other field
                            ' alone, such as quantity or estimated time, leaves the local
                            ' appointment as it is.
                            If Not cAP.DoDate = drj.AjDate _
                                OrElse Not cAP.Customer.OID = cCustomer.OID _
                                Then
                                With cAP
                                    .OID = New Guid(drj.OID)
                                    .Counter = drj.ID
                                    .DoDate = drj.AjDate
                                    .Created = drj.AjCallDate
                                    .Updated = drj.LastUpdate
                                    .Quantity = Convert.ToInt32(drj.AjCarpets)
                                    .Route = cRoute
                                    .Customer = cCustomer
                                    .HourGroup = uow.GetObjectByKey(Of HourGroup)(Guid.Empty)
                                    .Description = currentAP.Pelates.PelDrSxol
                                    .Sort = drj.AjCode
                                    .Arrival = ArrivalTime
                                End With
                            End If
                        End If
                        ' Commits once per agenda row, so each row counts either as synchronized
                        ' or as an error on its own.
                        uow.CommitChanges()
                        syncronized += 1

                    Catch exl As DevExpress.Xpo.Exceptions.DifferentObjectsWithSameKeyException
                        ' Each failure writes the agenda ID and the message to debug output and
                        ' increments the error count; the loop then continues with the next row.
                        Dim msgError = $"{drj.ID}{vbLf}{exl.Message}"
                        Debug.WriteLine(msgError)
                        errors += 1
                    Catch exl As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
                        Dim msgError = $"{drj.ID}{vbLf}{exl.Message}"
                        Debug.WriteLine(msgError)
                        errors += 1
                    Catch exl As Exception
                        Dim msgError = $"{drj.ID}{vbLf}{exl.Message}"
                        Debug.WriteLine(msgError)
                        errors += 1
                    End Try
                Next
            End Using
        Catch ex As Exception
            ' Closes the overlay before the modal error box so the box is not covered. The Finally
            ' block below still runs afterwards.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(splashHandle)
            UiHelper.ShowMessageBox("Συγχρονισμός", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Always runs, even after an error. It rebuilds the tiles from the local store and
            ' reports the counts reached so far.
            Me.BeginUpdate()
            Me.Items.Clear()
            InitializeTiles()
            Me.EndUpdate()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(splashHandle)
            Dim msg = $"Εισαγωγή {syncronized} εγγραφών {vbLf}Σφάλματα {errors}"
            UiHelper.ShowMessageBox("Συγχρονισμός ραντεβού", msg, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Wraps one agenda row and lazily looks up its customer, place and route in the same external
    ''' session. A missing match is replaced by a new object in that session with code 0 and a
    ''' placeholder name, so callers always get a non-Nothing object.
    ''' </summary>
    Public Class SynchData
        Private Parent As NortaVan.Data.Orbit.Model.Ajenda

        Private _ajenda As NortaVan.Data.Orbit.Model.Ajenda
        Public ReadOnly Property Ajenda() As NortaVan.Data.Orbit.Model.Ajenda
            Get
                ' Returns the wrapped row.
                Return Parent
            End Get
        End Property

        Private _Pelates As NortaVan.Data.Orbit.Model.Pelates
        Public ReadOnly Property Pelates() As NortaVan.Data.Orbit.Model.Pelates
            Get
                If Object.Equals(_Pelates, Nothing) Then
                    _Pelates = (From o As NortaVan.Data.Orbit.Model.Pelates In New XPQuery(Of NortaVan.Data.Orbit.Model.Pelates)(Parent.Session)
                                Where o.PelCode = Parent.AjPelates).FirstOrDefault
                    ' Only runs when no customer row in the external session has PelCode equal to
                    ' AjPelates.
                    If Object.Equals(_Pelates, Nothing) Then _Pelates = New NortaVan.Data.Orbit.Model.Pelates(Parent.Session) With {.PelCode = 0,
                                                                                                                                      .PelName = "Αγνωστος"}
                End If
                Return _Pelates
            End Get
        End Property

        Private _Places As NortaVan.Data.Orbit.Model.Places
        Public ReadOnly Property Places() As NortaVan.Data.Orbit.Model.Places
            Get
                If Object.Equals(_Places, Nothing) Then
                    ' Depends on Pelates, so reading Places first also triggers the customer
                    ' lookup. The customer's place code drives this lookup.
                    _Places = (From o As NortaVan.Data.Orbit.Model.Places In New XPQuery(Of NortaVan.Data.Orbit.Model.Places)(Parent.Session)
                               Where o.PlCode = Pelates.PelPlace).FirstOrDefault
                    If Object.Equals(_Places, Nothing) Then _Places = New NortaVan.Data.Orbit.Model.Places(Parent.Session) With {.PlCode = 0,
                                                                                                                           .PlName = "Αγνωσο"}
                End If
                Return _Places
            End Get
        End Property

        Private _Dromolog As NortaVan.Data.Orbit.Model.Dromolog
        Public ReadOnly Property Dromolog() As NortaVan.Data.Orbit.Model.Dromolog
            Get
                If Object.Equals(_Dromolog, Nothing) Then
                    _Dromolog = (From o As NortaVan.Data.Orbit.Model.Dromolog In New XPQuery(Of NortaVan.Data.Orbit.Model.Dromolog)(Parent.Session)
                                 Where o.BaID = Parent.AjDromolog).FirstOrDefault
                    If Object.Equals(_Dromolog, Nothing) Then _Dromolog = New NortaVan.Data.Orbit.Model.Dromolog(Parent.Session) With {.BaID = 0,
                                                                                                                                     .BaName = "Αγνωστο"}
                End If
                Return _Dromolog
            End Get
        End Property

        Public Sub New(ByVal Row As NortaVan.Data.Orbit.Model.Ajenda)
            Me.Parent = Row
        End Sub

        ''' <summary>
        ''' Turns a numeric code into a Guid by zero-padding it to eight digits as the first group.
        ''' For example, 42 becomes 00000042-0000-0000-0000-000000000000. The digits are read as
        ''' hex, so no two codes from 0 to 99999999 collide. Negative codes or codes longer than
        ''' eight digits do not parse and throw a FormatException.
        ''' </summary>
        Protected Friend Shared Function GetOID(ByVal id As Integer) As Guid
            Dim oid = New Guid(String.Format("{0:00000000}-0000-0000-0000-000000000000", id))
            Return oid
        End Function
    End Class

#Region "Buttons"

    ''' <summary>
    ''' ReDim to upper bound 0 yields one element holding the enum's default value 0. That gives one
    ''' button, whose caption and image are looked up in the resources by the enum member's name,
    ''' and whose Tag keeps the enum value for ButtonClick.
    ''' </summary>
    Private Sub InitializeButtons()
        Dim availButtons As Buttons() = {}
        ReDim availButtons(0)
        For Each tmp As Buttons In availButtons
            Dim btn As New WindowsUIButton With {
                .Caption = Captions.Buttons.ResourceManager.GetString(tmp.ToString),
                .Image = ButtonImages.ResourceManager.GetObject(tmp.ToString),
                .Tag = tmp
                }
            Me.Buttons.Add(btn)
        Next
    End Sub


#End Region

''' <summary>
''' Builds one tile per appointment date, each carrying that date's appointment count. Only
''' appointments on enabled routes are counted, starting APPS_Before days before today. For example,
''' with APPS_Before = 3 and today the 10th, dates from the 7th onward are included. Dates are
''' ordered newest first.
''' </summary>
Public Sub InitializeTiles()
    Dim ap = New XPQuery(Of Appointment)(uow)

    Dim bufDate = Date.Now.AddMonths(-1)
    Dim startDate As Date = New Date(bufDate.Year, bufDate.Month, 1)

    ' Grouping and counting happen in the query, but the descending sort runs in memory after
    ' ToList.
    Dim lst = (From a In ap Where a.Route.ENABLED = True And a.DoDate >= Date.Today.AddDays(-CInt(dbHelper.Defaults.CurrentDevice.APPS_Before))).GroupBy(Function(g) g.DoDate).Select(Function(a) New With {Key .DoDate = a.key, .Count = a.Count}).ToList.OrderByDescending(Function(x) x.DoDate)

    For Each apg In lst
        Dim tile = New DayAppsTile(Me.Manager.Container, apg.DoDate, apg.Count)
        Me.Items.Add(tile)
    Next

End Sub

Private Sub Tile_Click(sender As Object, e As TileClickEventArgs)
    Dim tile = CType(e.Tile, Tile)
End Sub

''' <summary>
''' Tag 0 is the only button created by InitializeButtons. It clears and rebuilds the tiles inside
''' BeginUpdate and EndUpdate so the container redraws once.
''' </summary>
Private Sub tc_RoutesByDate_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles Me.ButtonClick
    Dim buttonTag = CType(CInt(CType(e.Button, WindowsUIButton).Tag), Buttons)
    Select Case buttonTag
        Case 0
            Me.BeginUpdate()
            Me.Items.Clear()
            InitializeTiles()
            Me.EndUpdate()
    End Select
End Sub

''' <summary>
''' Opens a route view for the clicked date. For each route row in its grid, it stamps that date and
''' reloads the route's map layer, found by the route's OID text. An error on one route is ignored
''' and the loop moves on to the next. The Finally block always restores the cursor of the first
''' open form.
''' </summary>
Private Sub tc_RoutesByDate_Click(sender As Object, e As TileClickEventArgs) Handles Me.Click
    Try
        Application.OpenForms.Item(0).Cursor = Cursors.WaitCursor

        Dim theAPG = CType(e.Tile, DayAppsTile)

        ' The tile's Tag holds the date it represents, and the cast relies on that.
        Dim rDate = CType((CType(e.Tile, BaseTile).Tag), Date)

        theAPG.ActivationTarget = New sg_Routes(rDate)

        Dim theView = CType(theAPG.ActivationTarget, sg_Routes)
        theView.Parent = Me

        ' Long date format, for example "Monday 03 March 2025", using the current culture's day
        ' and month names.
        theView.Subtitle = rDate.ToString("dddd dd MMMM yyyy")

        For row = 0 To theView.MainView.RowCount - 1

            Dim theRoute As Route = theView.MainView.GetRow(row)

            Try
                theRoute.AppDay = CType(CType(e.Tile, BaseTile).Tag, Date)
                Dim l As PlanLayer = theView.Map.Layers.Item(theRoute.OID.ToString)
                If Not Object.Equals(l, Nothing) Then
                    ' Clearing the data source before LoadRoute makes the layer reload for the new
                    ' AppDay.
                    l.Adapter.DataSource = Nothing
                    l.LoadRoute(False, False)
                End If
            Catch ex As Exception
            End Try
        Next

        theView = Nothing
        theAPG = Nothing
    Catch ex As Exception
    Finally
        Application.OpenForms.Item(0).Cursor = Cursors.Default
    End Try

End Sub

End Class
