' Route planning actions for the route grid, all working on the focused or selected rows of
' Routes.dx_views_main and the current day held in CurrentDay. The two optimize handlers put the
' focused route's start point, its appointments' customer coordinates and its end point into one
' location array and request an OSRM duration table for it, with a wait form shown meanwhile.
' ReportsAction builds a right-edge popup of print buttons once and caches it. Each print button
' collects appointments or their documents for the selected routes and passes them, with a report
' folder under Layouts\Reports\RoutePlanning, to ShowPreviewGroup. Errors are reported in a
' message box.
Imports System.IO

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Xpo

Imports Osrm.Client
Imports Osrm.Client.Models

Imports NortaVan.Core.Forms
Imports NortaVan.Core.Resources.Images
Imports NortaVan.Core.Utils
Imports NortaVan.Core.Utils.Enumerations
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.UltraMobile.Model
Imports NortaVan.UI.BaseObjects


Partial Public Class sg_Routes
    Inherits SplitGroup

    Private Sub ButtonOptimizeByArea_Click(sender As Object, e As EventArgs)
        Try
            ' The Finally block below closes this form only when SplashScreenManager.Default
            ' reports it visible, so a failure before it appears does not lead to a close call on
            ' a form that is not shown.
            SplashScreenManager.ShowDefaultWaitForm(Me.Map.FindForm, True, True, "Βελτιστοποίηση διαδρομής", "Παρακαλώ περιμένετε...")
            Dim rt As NortaVan.Data.PersistentObjects.Model.Route = Routes.dx_views_main.GetFocusedRow
            ' Distinct keeps first occurrences, so region OIDs come out in descending Region.SORT
            ' order, one per region, with appointments lacking coordinates still counted.
            Dim ls_areas As List(Of Guid) = rt.Appointments.OrderByDescending(Function(ap As NortaVan.Data.PersistentObjects.Model.Appointment) ap.Customer.Region.SORT).Select(Function(ap As NortaVan.Data.PersistentObjects.Model.Appointment) ap.Customer.Region.OID).Distinct.ToList
            Dim k As Integer = 1

            ' Customers whose Lat or Lon is the string "0" are left out, because a zero coordinate
            ' cannot be routed; the rest keep the same descending region order as ls_areas.
            Dim ls_appo = rt.Appointments.Where(Function(ap As NortaVan.Data.PersistentObjects.Model.Appointment) (ap.Customer.Lat <> "0" AndAlso ap.Customer.Lon <> "0")).OrderByDescending(Function(ap As NortaVan.Data.PersistentObjects.Model.Appointment) ap.Customer.Region.SORT).Select(Function(ap As NortaVan.Data.PersistentObjects.Model.Appointment) ap).ToList
            Dim ls_location As List(Of Osrm.Client.Location) = ls_appo.Select(Function(ap As NortaVan.Data.PersistentObjects.Model.Appointment) (New Osrm.Client.Location(ap.Customer.Lat, ap.Customer.Lon))).ToList
            ' Index 0 is the route's start and the last index its end, so n located appointments
            ' give n + 2 points, with appointment i at index i + 1; e.g. 3 appointments give 5
            ' points.
            ls_location.Insert(0, New Osrm.Client.Location(rt.StartPoint_Lat, rt.StartPoint_Lon))
            ls_location.Add(New Osrm.Client.Location(rt.EndPoint_Lat, rt.EndPoint_Lon))
            Dim ls_weigths As New List(Of Integer)
            Dim r As DataRow = Nothing

            Dim request As TableRequest

            Dim tableResponse As Responses.TableResponse
            Dim durations As Double()()
            request = New TableRequest With {.Coordinates = ls_location.ToArray}
            tableResponse = UiHelper.osrm.Table(request)
            ' OSRM's table service returns a square matrix of travel times in seconds:
            ' durations(i)(j) is the time from point i to point j, 5 by 5 in the example above.
            durations = tableResponse.Durations

        Catch ex As Exception
            ShowMessageBox("Βελτιστοποίηση διαδρομής", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If SplashScreenManager.Default IsNot Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then
                SplashScreenManager.CloseDefaultWaitForm()
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Returns every ordered sequence of the given length drawn from list with repetition, built by
    ''' appending each element to each shorter sequence; e.g. {A, B} with length 2 gives AA, AB, BA,
    ''' BB, so the count is list size to the power length. It expects length 1 or more, since the
    ''' recursion stops only at 1. The result is lazy and enumerates list again at each level.
    ''' </summary>
    Private Shared Function GetCombinations(Of T)(ByVal list As IEnumerable(Of T), ByVal length As Integer) As IEnumerable(Of IEnumerable(Of T))
        If length = 1 Then
            Return list.Select(Function(x As T) New T() {x})
        End If
        Dim enumarableOfArrayList = GetCombinations(list, length - 1)
        Return (From t1 In enumarableOfArrayList From t2 In list Select t1.Concat(New T() {t2}))
    End Function
    Private Sub ButtonOptimizeByFarest_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub ButtonOptimizeByTime_Click(sender As Object, e As EventArgs)

        Try
            SplashScreenManager.ShowDefaultWaitForm(Me.Map.FindForm, True, True, "Βελτιστοποίηση διαδρομής", "Παρακαλώ περιμένετε...")
            Dim rt As NortaVan.Data.PersistentObjects.Model.Route = Routes.dx_views_main.GetFocusedRow
            ' Unlike the area handler, every appointment is kept, ordered by its Start, with no
            ' filter on zero coordinates; start and end points are then added at both ends as
            ' before.
            Dim ls_appo As List(Of Osrm.Client.Location) = rt.Appointments.OrderBy(Function(a As NortaVan.Data.PersistentObjects.Model.Appointment) a.Start).Select(Function(a As NortaVan.Data.PersistentObjects.Model.Appointment) New Osrm.Client.Location(a.Customer.Lat, a.Customer.Lon)).ToList
            ls_appo.Insert(0, New Osrm.Client.Location(rt.StartPoint_Lat, rt.StartPoint_Lon))
            ls_appo.Add(New Osrm.Client.Location(rt.EndPoint_Lat, rt.EndPoint_Lon))
            Dim tableResponse = UiHelper.osrm.Table(ls_appo.ToArray)
            ' Flattens the matrix row by row into records whose Duration is each cell, with Source
            ' and Destination both left at 0.
            Dim durs = tableResponse.Durations.SelectMany(Function(x As Double()) (From y As Double In x Select New With {.Source = 0, .Destination = 0, .Duration = y}))

            Dim durations As Double()() = tableResponse.Durations
            Dim ls_durations As New List(Of List(Of DateTime))
            ' Route start on the appointment day, keeping only the hour and minute of StartTime,
            ' so a StartTime of 08:30:45 gives 08:30 on AppDay.
            Dim currenttime = rt.AppDay.AddHours(rt.StartTime.Hour).AddMinutes(rt.StartTime.Minute)
            Dim ls_route = New With {.Position = 0}
            ' Each cell in seconds becomes a clock time counted from the route start; e.g. 900
            ' seconds from 08:30 gives 08:45. cdurs holds the whole matrix in one list,
            ' ls_durations below one list per source point.
            Dim cdurs As List(Of DateTime) = durations.SelectMany(Function(x As Double()) x.Select(Function(y As Double) currenttime.AddSeconds(y))).ToList
            For Each x As Double() In durations
                Dim s As List(Of DateTime) = x.Select(Function(y As Double) currenttime.AddSeconds(y)).ToList
                ls_durations.Add(s)
            Next
            Dim u As Integer = ls_appo.Count

        Catch ex As Exception
            ShowMessageBox("Υπολογισμός διαδρομής", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If SplashScreenManager.Default IsNot Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then
                SplashScreenManager.CloseDefaultWaitForm()
            End If
        End Try


    End Sub

    Private Sub ButtonClear_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Built on first call and cached in _ReportsAction, so every later call returns the same
    ''' action and button panel. The delegate given to the action calls CanShowPrintActions.
    ''' </summary>
    Private Function ReportsAction() As DelegatePopupControlAction
        If Object.Equals(_ReportsAction, Nothing) Then
            _ReportsAction = New DelegatePopupControlAction(Function(a) CanShowPrintActions())

            Dim printButtons = New WindowsUIButtonPanel()
            With printButtons
                Dim caleendarbutton As New WindowsUIButton With {.Caption = "Ημερολόγιο"}
                Dim loadingbutton As New WindowsUIButton With {.Caption = "Φόρτωση"}
                Dim labelsbutton As New WindowsUIButton With {.Caption = "Ετικέτες"}
                ' Tag holds the document type that Timologisi_Click uses to pick both the
                ' documents to print and the report folder name.
                Dim deliverybutton As New WindowsUIButton With {.Caption = "Παραδόσεις", .Tag = GetType(Delivery)}
                Dim receiptbutton As New WindowsUIButton With {.Caption = "Παραλαβές", .Tag = GetType(Receipt)}
                Dim salesbutton As New WindowsUIButton With {.Caption = "Πωλήσεις", .Tag = GetType(Sale)}
                Dim intertransbutton As New WindowsUIButton With {.Caption = "Διακινήσεις", .Tag = GetType(InterTrans)}

                caleendarbutton.ImageOptions.Image = ButtonImages.Calendar
                loadingbutton.ImageOptions.Image = ButtonImages.Download
                labelsbutton.ImageOptions.Image = ButtonImages.Print
                AddHandler caleendarbutton.Click, AddressOf Button_Calendar_Click
                AddHandler loadingbutton.Click, AddressOf Button_Picking_Click
                AddHandler labelsbutton.Click, AddressOf Button_Labels_Click
                AddHandler deliverybutton.Click, AddressOf Timologisi_Click
                AddHandler receiptbutton.Click, AddressOf Timologisi_Click
                AddHandler salesbutton.Click, AddressOf Timologisi_Click
                ' InterTrans_Click forwards to Timologisi_Click with the same sender, so this
                ' button also prints through its InterTrans Tag.
                AddHandler intertransbutton.Click, AddressOf InterTrans_Click
                .Buttons.AddRange(New WindowsUIButton() {caleendarbutton, loadingbutton, labelsbutton, receiptbutton, deliverybutton, salesbutton, intertransbutton})
                .Orientation = Orientation.Vertical

                ' One 70-pixel row a button in a single non-wrapping column; the seven buttons
                ' give a 90 by 490 panel.
                .Size = New System.Drawing.Size(90, .Buttons.Count * 70)
                .WrapButtons = False
            End With

            With _ReportsAction
                .Caption = "Εκτυπώσεις"
                .Type = ActionType.Navigation
                .Edge = ActionEdge.Right
                .Behavior = ActionBehavior.Default
                .Image = ButtonImages.Print
                .Control = printButtons
            End With
        End If

        Return _ReportsAction
    End Function


    Private Sub Button_Calendar_Click(sender As Object, e As EventArgs)
        ' Report folder ends in a backslash, unlike the Custom, Labels and document-type folders
        ' used by the other buttons.
        Dim rep_path As String = String.Format("{0}\Layouts\Reports\RoutePlanning\", Application.StartupPath)
        Dim ls_routes_oids As New List(Of Guid)
        For Each selectedIndex In Routes.dx_views_main.GetSelectedRows
            ls_routes_oids.Add(CType(Routes.dx_views_main.GetRow(selectedIndex), NortaVan.Data.PersistentObjects.Model.Route).OID)
        Next
        Dim c1 As New BinaryOperator("DoDate", CurrentDay, BinaryOperatorType.Equal)
        Dim c2 As New InOperator("Route", ls_routes_oids.ToArray)
        Dim c3 As New BinaryOperator("Canceled", False, BinaryOperatorType.Equal)
        ' Appointments of CurrentDay on the selected routes that are not Canceled; the report
        ' itself loads the Appointment data from this criteria rather than from a prepared list.
        Dim groupOperator As New GroupOperator(GroupOperatorType.And, {c1, c2, c3})

        Dim rpt_params As ReportTag = New ReportTag With {.Type = GetType(NortaVan.Data.PersistentObjects.Model.Appointment), .Dir = New DirectoryInfo(rep_path), .Criteria = groupOperator}
        ' Shown in the view's active container, whereas the other print buttons preview inside
        ' this container.
        ShowPreviewGroup(UiHelper.View.ActiveContentContainer, rpt_params, False)

    End Sub

    Private Sub Button_Picking_Click(sender As Object, e As EventArgs)
        Try
            Dim rep_path As String = String.Format("{0}\Layouts\Reports\RoutePlanning\Custom", Application.StartupPath)
            Dim ls_routes_oids As New List(Of Guid)
            For Each selectedIndex In Routes.dx_views_main.GetSelectedRows
                ls_routes_oids.Add(CType(Routes.dx_views_main.GetRow(selectedIndex), NortaVan.Data.PersistentObjects.Model.Route).OID)
            Next
            Dim c1 As New BinaryOperator("DoDate", CurrentDay, BinaryOperatorType.Equal)
            Dim c2 As New InOperator("Route", ls_routes_oids.ToArray)
            ' No Canceled condition here, so this collection is not filtered on that field, unlike
            ' the calendar report.
            Dim groupOperator As New GroupOperator(GroupOperatorType.And, {c1, c2})
            ' A new unit of work is opened for this read, so the appointments are loaded apart
            ' from any session the grid uses.
            Dim apps As New XPCollection(Of NortaVan.Data.PersistentObjects.Model.Appointment)(dbHelper.NewUnitOfWork, groupOperator)
            Dim pickings As New List(Of Object)

            For Each appoint As NortaVan.Data.PersistentObjects.Model.Appointment In apps
                For Each dc As AppDocs In appoint.Documents
                    ' Only Delivery documents give picking rows; other document types on the
                    ' appointment are skipped.
                    If TypeOf dc.Document Is Delivery Then
                        For Each ot As Outgoing In CType(dc.Document, Delivery).Outgoings
                            ' One row a delivered carpet (each Outgoing), carrying the
                            ' appointment's Sort and Route for ordering, the delivery's ACCEPTER
                            ' as customer, and its number and printed flag.
                            Dim p = New With {.Sort = appoint.Sort, .Route = appoint.Route, .Customer = CType(dc.Document, Delivery).ACCEPTER, .Carpet = ot.Carpet, .Number = ot.Delivery.NUMBER, .Printed = ot.Delivery.PRINTED}
                            pickings.Add(p)
                        Next
                    End If
                Next
            Next

            ' Both parameters are hidden from the user; FileName carries the Custom report folder
            ' path and RouteDay the planning day.
            Dim params() As Parameter = {New Parameter With {.Name = "RouteDay", .Type = GetType(Date), .Value = CurrentDay, .Visible = False}, New Parameter With {.Name = "FileName", .Type = GetType(String), .Value = rep_path, .Visible = False}}
            Dim ot_param As New ObjectReportTag With {.DataSource = pickings, .Dir = New DirectoryInfo(rep_path), .Parameters = params}
            ShowPreviewGroup(CType(Me, BaseContentContainer), ot_param, False)

        Catch ex As Exception
            ShowMessageBox("Φορτώσεις", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' The documents of the selected routes' appointments of the day whose type is the button's Tag (Delivery,
    ''' Receipt, Sale or InterTrans), previewed through the reports of RoutePlanning\&lt;type name&gt;.
    ''' </summary>
    Private Sub Timologisi_Click(sender As Object, e As EventArgs)
        Try
            Dim docType As Type = CType(CType(sender, WindowsUIButton).Tag, Type)
            ' The folder is named after the type, e.g. a Delivery Tag gives
            ' ...\RoutePlanning\Delivery.
            Dim rep_path As String = String.Format("{0}\Layouts\Reports\RoutePlanning\{1}", Application.StartupPath, docType.Name)
            Dim docs As New List(Of Object)
            For Each appoint As NortaVan.Data.PersistentObjects.Model.Appointment In SelectedRoutesAppointments()
                For Each dc As AppDocs In appoint.Documents
                    ' IsInstanceOfType also accepts subclasses of the tagged type.
                    If docType.IsInstanceOfType(dc.Document) Then docs.Add(dc.Document)
                Next
            Next
            Dim params() As Parameter = {New Parameter With {.Name = "RouteDay", .Type = GetType(Date), .Value = CurrentDay, .Visible = False}}
            ShowPreviewGroup(CType(Me, BaseContentContainer), New ObjectReportTag With {.DataSource = docs, .Dir = New DirectoryInfo(rep_path), .Parameters = params}, False)
        Catch ex As Exception
            ShowMessageBox("Παραστατικά", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub InterTrans_Click(sender As Object, e As EventArgs)
        Timologisi_Click(sender, e)
    End Sub

    ''' <summary>
    ''' One label a carpet delivered on the selected routes of the day, previewed through the reports of
    ''' RoutePlanning\Labels.
    ''' </summary>
    Private Sub Button_Labels_Click(sender As Object, e As EventArgs)
        Try
            Dim rep_path As String = String.Format("{0}\Layouts\Reports\RoutePlanning\Labels", Application.StartupPath)
            Dim labels As New List(Of Object)
            For Each appoint As NortaVan.Data.PersistentObjects.Model.Appointment In SelectedRoutesAppointments()
                For Each dc As AppDocs In appoint.Documents
                    If TypeOf dc.Document Is Delivery Then
                        For Each ot As Outgoing In CType(dc.Document, Delivery).Outgoings
                            ' Same rows as the picking list without the Printed flag, so each
                            ' carpet of each delivery yields one label.
                            labels.Add(New With {.Sort = appoint.Sort, .Route = appoint.Route, .Customer = CType(dc.Document, Delivery).ACCEPTER, .Carpet = ot.Carpet, .Number = ot.Delivery.NUMBER})
                        Next
                    End If
                Next
            Next
            Dim params() As Parameter = {New Parameter With {.Name = "RouteDay", .Type = GetType(Date), .Value = CurrentDay, .Visible = False}}
            ShowPreviewGroup(CType(Me, BaseContentContainer), New ObjectReportTag With {.DataSource = labels, .Dir = New DirectoryInfo(rep_path), .Parameters = params}, False)
        Catch ex As Exception
            ShowMessageBox("Ετικέτες", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The appointments of the current day on the routes selected in the grid.
    ''' </summary>
    Private Function SelectedRoutesAppointments() As XPCollection(Of NortaVan.Data.PersistentObjects.Model.Appointment)
        Dim ls_routes_oids As New List(Of Guid)
        For Each selectedIndex In Routes.dx_views_main.GetSelectedRows
            ls_routes_oids.Add(CType(Routes.dx_views_main.GetRow(selectedIndex), NortaVan.Data.PersistentObjects.Model.Route).OID)
        Next
        ' Same day-and-route criteria as the picking list, with no Canceled condition.
        Dim groupOperator As New GroupOperator(GroupOperatorType.And, {New BinaryOperator("DoDate", CurrentDay, BinaryOperatorType.Equal), New InOperator("Route", ls_routes_oids.ToArray)})
        ' Each call opens its own unit of work for the returned collection.
        Return New XPCollection(Of NortaVan.Data.PersistentObjects.Model.Appointment)(dbHelper.NewUnitOfWork, groupOperator)
    End Function

    ''' <summary>
    ''' Editor callback of a route row: the route's documents and layer follow the saved row.
    ''' </summary>
    Private Sub RefreshRow(ByRef Row As Object)
        ' The row is expected to be an XPO persistent object; any other object fails the cast.
        UpdateView(CType(Row, DevExpress.Xpo.XPCustomObject))
    End Sub

End Class
