' Part of a user control that shows routes and their appointments in grids and links them to a
' map. Clicking a route's DrawPath or DrawPins cell flips that flag, saves it, and then shows or
' hides the map layer keyed by the route's OID. Focusing an appointment moves the map to that
' appointment's coordinates. An unbound message column marks appointments whose phone numbers
' match a campaign message. The export methods read a route's appointments in Sort order and write
' them as a GPX waypoint file, an XML dataset with schema, or a text list of item codes, and each
' one reports failures in a message box instead of rethrowing them.
#Region " Imports "

Imports System.Data.SQLite
Imports System.IO
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraMap
Imports DevExpress.XtraSpreadsheet
Imports NortaVan.Data
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects.Google
Imports NortaVan.Utils.Viva

#End Region

Partial Public Class uc_Routes
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " Properties "

    ''' <summary>
    ''' Setting a non-null map also builds the hour-group overlay, but only on the first non-null
    ''' assignment; later maps keep the overlay built for the first one, and assigning Nothing
    ''' leaves Hours as it is.
    ''' </summary>
    Public Property Map As NortaVan.UI.BaseObjects.oMapControl
        Get
            Return _map
        End Get
        Set(value As NortaVan.UI.BaseObjects.oMapControl)
            _map = value
            If Not Object.Equals(_map, Nothing) Then
                If Object.Equals(Hours, Nothing) Then
                    ' Loads every HourGroup through uow, ordered by Start and then Finish, so the
                    ' overlay manager gets the groups in time order.
                    Dim D As List(Of Data.PersistentObjects.Model.HourGroup) = (From r As Data.PersistentObjects.Model.HourGroup
                        In New XPQuery(Of Data.PersistentObjects.Model.HourGroup)(uow)
                        Order By r.Start, r.Finish Select r).ToList
                    Hours = New NortaVan.UI.BaseObjects.HourGroupOverlayManager(_map, D)
                End If
            End If
        End Set
    End Property

#End Region

#Region " Events "

    Private Sub dx_views_main_RowCellClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles _
        dx_views_main.RowCellClick
        Dim F As Boolean = True
        Select Case e.Column.FieldName
            Case "DrawPath" : Try
                ' The flag is flipped and saved before the map is changed, so if the layer update
                ' throws, the new value stays saved and only an error message is shown.
                Dim _Current As Route = CType(CType(sender, GridView).GetRow(CType(e, RowClickEventArgs).RowHandle), Data.PersistentObjects.Model.Route)
                _Current.DrawPath = Not _Current.DrawPath
                _Current.Save()
                CType(sender, GridView).RefreshRow(CType(e, RowClickEventArgs).RowHandle)
                Select Case _Current.DrawPath
                    Case False
                        ' Each route has its own PlanLayer, keyed by the route's OID as a string;
                        ' turning the path off also clears its points, so the next switch-on must
                        ' rebuild them.
                        With CType(Map.Layers(_Current.OID.ToString), PlanLayer)
                            .Path.Visible = False
                            .ClearPath()
                        End With
                    Case Else
                        Dim _path As PlanLayer = CType(Map.Layers(_Current.OID.ToString), PlanLayer)
                        _path.Path.Visible = _Current.DrawPath
                        ' The path is rebuilt only when it has no points and the layer has data to
                        ' route through; a path that still exists is just made visible again.
                        If _path.Path.Data.Count() = 0 AndAlso _path.Data.Count > 0 Then
                            _path.LoadRoute(True, False)
                        End If
                End Select

            Catch ex As Exception
                UiHelper.SendError("Εμφάνιση διαδρομής", ex)
            End Try

            Case "DrawPins" : Try
                Dim _Current As Route = CType(CType(sender, GridView).GetRow(CType(e, RowClickEventArgs).RowHandle), Data.PersistentObjects.Model.Route)
                _Current.DrawPins = Not _Current.DrawPins
                _Current.Save()
                CType(sender, GridView).RefreshRow(CType(e, RowClickEventArgs).RowHandle)
                ' Pins are shown or hidden by switching the visibility of the whole layer.
                CType(Map.Layers(_Current.OID.ToString), PlanLayer).Visible = _Current.DrawPins
            Catch ex As Exception
                UiHelper.SendError("Εμφάνιση σημείων", ex)
            End Try
        End Select
    End Sub

    Private Sub dx_views_details_FocusedRowObjectChanged(sender As Object, e As FocusedRowObjectChangedEventArgs)
        ' Acts only while the grid itself has focus, so focus changes made by code or by data
        ' reloads don't move the map; sender is late-bound here.
        If TypeOf e.Row Is Appointment AndAlso sender.GridControl.Focused Then
            Dim D As Appointment = e.Row
            ' DotLat and DotLon are strings, which StringToGeoPoint turns into a map point.
            Me.Map.CurrentLocation = StringToGeoPoint(D.DotLat, D.DotLon)
        End If
    End Sub

    Private Sub dx_views_details_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles _
        dx_views_details.CustomUnboundColumnData
        ' Only read requests are answered; values written to the unbound column are ignored.
        If e.IsGetData Then
            If e.Column.Name = "col_Message" Then
                Dim _currentappointment As Appointment = CType(e.Row, Appointment)
                Dim _campain As RouteCampain = _currentappointment.Route.Campain
                If Not Equals(_campain, Nothing) Then
                    Try
                        ' True when any message in the route's campaign matches either the
                        ' appointment's mobile or its phone, so a message with the same mobile but
                        ' a different phone still counts.
                        e.Value = (From m As Message In _campain.Messages).Where _
                                                                        (Function(ByVal mes As Message)
                                                                             Return mes.CustomerMobile = _currentappointment.MobileStr OrElse mes.CustomerPhone = _currentappointment.PhoneStr
                                                                         End Function).Select(Function(ByVal m As Message) m
                                                                                                     ).Count > 0
                    Catch ex As Exception
                        e.Value = 0
                    End Try
                Else
                    ' An appointment with no campaign is reported as having no message.
                    e.Value = False
                End If
            End If
        End If
    End Sub
#End Region

#Region " Methods "

    Protected Friend Sub ExportVcards()
        Try
            UiHelper.Manager.ContainerControl.FindForm().Cursor = Cursors.WaitCursor

        Catch ex As Exception
            UiHelper.ShowMessageBox("Εξαγωγή δρομολογίου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            UiHelper.Manager.ContainerControl.FindForm().Cursor = Cursors.Default
        End Try
    End Sub

    Protected Friend Sub ExportGpx(ByVal Route As Data.PersistentObjects.Model.Route)
        Try
            ' The wait cursor is set on the form that hosts the manager's container; Finally
            ' restores it even when the export fails.
            UiHelper.Manager.ContainerControl.FindForm().Cursor = Cursors.WaitCursor
            Dim _wpts As New gpx
            ' Waypoints follow the appointments' Sort order, which is also the number used in each
            ' waypoint name.
            For Each _row As Appointment In (From ap As Appointment In Route.Appointments Order By ap.Sort Select ap).ToList
                Dim _cusName As String = _row.Customer.FullName
                Dim _Aprtname As String = Nothing
                Dim _Lon As String = Nothing
                Dim _Lat As String = Nothing
                Dim _description As String = Nothing
                ' An empty OID on the delivery address means no delivery address is set, so the
                ' customer's own address and coordinates are used, and the address serves as both
                ' name and description.
                Select Case _row.DeliveryAddress.OID = Guid.Empty
                    Case False
                        _Aprtname = _row.DeliveryAddress.Name
                        _Lon = _row.DeliveryAddress.Lon
                        _Lat = _row.DeliveryAddress.Lat
                        _description = _row.DeliveryAddress.DESCRIPTION
                    Case True
                        _Aprtname = _row.Customer.Address
                        _Lon = _row.Customer.Lon
                        _Lat = _row.Customer.Lat
                        _description = _row.Customer.Address
                End Select
                Dim _rowpt As gpx.wptRow = _wpts.wpt.NewwptRow
                With _rowpt
                    ' Coordinates are stored as text and may use a decimal comma, while GPX needs
                    ' a dot, so 12,5 becomes 12.5; a missing coordinate makes Replace throw, which
                    ' ends the whole export through the outer Catch.
                    .lat = _Lat.Replace(",", ".")
                    .lon = _Lon.Replace(",", ".")
                    ' For example, Sort 5 with arrival 08:30 gives 05_08:30_<customer>, <address>;
                    ' Sort 12 stays 12, because PadLeft only fills up to two characters.
                    .name = String.Format("{0}_{1}_{2}, {3}", _row.Sort.ToString().PadLeft(2, "0"c), _row.Arrival.ToString("HH:mm"), _cusName, _Aprtname)
                    .desc = _Aprtname
                    .cmt = _cusName
                End With
                _wpts.wpt.AddwptRow(_rowpt)
            Next
            ' ExFileName builds the path, so GPX files go under c:\Temp\gpx and replace any
            ' earlier export of the same route and day.
            _wpts.WriteXml(ExFileName(Route, ExportAs.gpx))
        Catch ex As Exception
            UiHelper.ShowMessageBox("Εξαγωγή δρομολογίου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            UiHelper.Manager.ContainerControl.FindForm().Cursor = Cursors.Default
        End Try
    End Sub

    Protected Friend Sub ExportData(ByVal Route As Data.PersistentObjects.Model.Route)
        Try
            UiHelper.Manager.ContainerControl.FindForm().Cursor = Cursors.WaitCursor
            ' The export folder sits beside the executable and is created on first use.
            Dim adir As String = String.Format("{0}\Data\Export\", Application.StartupPath)
            If Not Directory.Exists(adir) Then
                Directory.CreateDirectory(adir)
            End If
            ' The literal 0000 is part of the name, so each export of a route with the same
            ' description replaces the previous file.
            Dim aFile As String = String.Format("{0}Routes_{1}_{2}.xml", adir, Route.GetMemberValue("DESCRIPTION"), "0000")
            Dim Rows = (From app As Appointment In Route.Appointments Order By app.Sort Select app).ToList

            ' The table layout comes from the first appointment's class info; a route with no
            ' appointments throws here, so only the outer message box appears and no file is
            ' written.
            Dim doc = Rows(0).ClassInfo

            ' The dataset takes the name of the current profile's database, which becomes the root
            ' element of the written XML.
            Dim ds As DataSet = New DataSet With {.DataSetName = Controler.dbHelper.Defaults.CurrentProfile.Database}

            Dim tbl As DataTable = dbHelper.Tools.dbTools.DataMigration.xpToDatatable(doc)

            ds.Tables.Add(tbl)
            For Each Row As Appointment In Rows

                ' An appointment that fails is reported and skipped, so the export goes on and the
                ' file is missing only that row.
                Try
                    Dim dataRow As DataRow = dbHelper.Tools.dbTools.DataMigration.xpObjectToDataRow(tbl, Row)
                    tbl.Rows.Add(dataRow)
                    For Each prop As DevExpress.Xpo.Metadata.XPMemberInfo In Row.ClassInfo.AssociationListProperties
                        Dim _oblist As Object = Row.GetMemberValue(prop.Name)
                        For Each _ob As AppDocs In _oblist
                        Next
                    Next
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Εξαγωγή δρομολογίου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try
            Next

            Dim exFile As String = Nothing
            If Not Object.Equals(aFile, Nothing) Then
                exFile = aFile
            Else
                exFile = String.Format("{0}\Data\Export\{1}.xml", Application.StartupPath, doc.TableName)
            End If
            ' WriteSchema puts the table schema in the file, so it can be read back with its
            ' column types.
            ds.WriteXml(exFile, XmlWriteMode.WriteSchema)

        Catch ex As Exception
            UiHelper.ShowMessageBox("Εξαγωγή δρομολογίου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            UiHelper.Manager.ContainerControl.FindForm().Cursor = Cursors.Default
        End Try
    End Sub

    Protected Friend Sub ExportItems(ByVal Route As Data.PersistentObjects.Model.Route)
        Try
            UiHelper.Manager.ContainerControl.FindForm().Cursor = Cursors.WaitCursor
            Dim exDir As String = String.Format("{0}\Data\Export\Items\", Application.StartupPath)
            If Not Directory.Exists(exDir) Then Directory.CreateDirectory(exDir)
            ' The file name is the route day as yyyyMMdd followed by the description; StreamWriter
            ' replaces any existing file with that name.
            Dim exFile As String = String.Format("{0}{1}_{2}.txt", exDir, Route.AppDay.ToString("yyyyMMdd"), Route.GetMemberValue("DESCRIPTION"))
            Dim Rows = (From app As Appointment In Route.Appointments Order By app.Sort Select app).ToList
            Using strw As StreamWriter = New StreamWriter(exFile)
                For Each _ap As Appointment In Rows
                    Try
                        For Each doc As AppDocs In _ap.Documents
                            ' Only documents that are deliveries add lines: each outgoing line
                            ' writes its carpet code on a line of its own, in appointment order.
                            If TypeOf (doc.Document) Is Delivery Then
                                Dim _delivery As Delivery = doc.Document
                                For Each tr In _delivery.Outgoings
                                    strw.WriteLine(tr.Carpet.Code.ToString())
                                Next
                            End If
                        Next
                    Catch ex As Exception
                        ' Errors are reported per appointment and the loop continues, so lines
                        ' already written stay in the file.
                        UiHelper.ShowMessageBox("Εξαγωγή δρομολογίου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Next
            End Using

        Catch ex As Exception
            UiHelper.ShowMessageBox("Εξαγωγή δρομολογίου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            UiHelper.Manager.ContainerControl.FindForm().Cursor = Cursors.Default
        End Try
    End Sub

    Private Function ExFileName(ByVal Row As Data.PersistentObjects.Model.Route, ByVal Type As uc_Routes.ExportAs) As String
        ' Each export type gets its own folder under c:\Temp, named after the enum value, such as
        ' c:\Temp\gpx.
        Dim exdir As String = String.Format("c:\Temp\{0}", Type.ToString())
        If Not Directory.Exists(exdir) Then Directory.CreateDirectory(exdir)
        ' Month and day are padded to two digits, so month 3 and day 7 give
        ' <year>_03_07_<description>.gpx; the extension repeats the enum name.
        Return String.Format("{0}\{1}_{2}_{3}_{4}.{5}", exdir, Row.AppDay.Year, Row.AppDay.Month.ToString().PadLeft(2, "0"c), Row.AppDay.Day.ToString().PadLeft(2, "0"c), Row.DESCRIPTION, Type.ToString())
    End Function

    Protected Friend Sub OnUpdateTimeClick(Route As Data.PersistentObjects.Model.Route)
    End Sub

#End Region

End Class
