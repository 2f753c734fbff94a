' Adds a spreadsheet export and a route-file import to the call center page, along with the
' customer commands. A popup action is built once and offers two commands. One exports the
' selected day's non-canceled appointments to a new workbook, then saves and opens it. The other
' reads one or more route workbooks whose rows set the sort order, route and arrival time of that
' day's appointments. Both commands work on the day currently selected in Target.AppSums. The
' other methods guard and handle commands around Target.CurrentCustomer, opening customer or note
' editors on a fresh unit of work whose callbacks refresh the view.
Imports System.Dynamic
Imports System.Linq.Expressions
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraGrid.Views.Grid
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Utils.Viva.Model
Imports NortaVan.UI.BaseObjects.EditorPage

Partial Public Class CallCenter
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page


#Region "Local Members"
    ''' <summary>
    ''' Built on the first read and cached in _LastMilyAction, so later reads return the same popup
    ''' with its two child actions; the child actions are added only inside this first-time branch,
    ''' which stops them from being added again.
    ''' </summary>
    Protected Friend ReadOnly Property LastMilyAction As DelegatePopupMenuAction
        Get
            If Object.Equals(_LastMilyAction, Nothing) Then
                _LastMilyAction = New DelegatePopupMenuAction(Function(w) True)
                With _LastMilyAction
                    .Caption = "Εξαγωγή"
                    .Behavior = CType(3, ActionBehavior)
                    .Type = ActionType.Navigation
                    .Image = Global.NortaVan.Core.Resources.Images.ButtonImages.Refresh
                    .Edge = ActionEdge.Right
                End With


                ' The export command reads the selected AppSum when it runs, not when the popup is
                ' built, so it always uses the day selected at click time.
                Dim WhatToDO As DelegateAction = New DelegateAction(Function() True, New System.Action(Sub()
                                                                                                    Dim num = 0

                                                                                                    ' CurrentDay supplies both the appointments to
                                                                                                    ' export and the day part of the output file name.
                                                                                                    Dim CurrentDay As AppSum = Target.AppSums.SelectedItem
                                                                                                    Dim iDay As Date = CurrentDay.Day
                                                                                                    Using wb As New Workbook()
                                                                                                        Dim ws As Worksheet = wb.Worksheets(0)

                                                                                                        ' BeginUpdate batches the cell writes; the Finally
                                                                                                        ' block pairs it with EndUpdate, so the workbook
                                                                                                        ' leaves update mode even if the loop throws, before
                                                                                                        ' it is saved.
                                                                                                        wb.BeginUpdate()
                                                                                                        Try
                                                                                                            ' Row 1 holds the headers for columns A to R; each
                                                                                                            ' data row below fills the same columns in the same
                                                                                                            ' order.
                                                                                                            ws.Cells("A1").Value = "ΟΧΗΜΑ"
                                                                                                            ws.Cells("B1").Value = "ΚΩΔΙΚΟΣ"
                                                                                                            ws.Cells("C1").Value = "ΕΠΩΝΥΜΙΑ"
                                                                                                            ws.Cells("D1").Value = "ΠΕΡΙΟΧΗ"
                                                                                                            ws.Cells("E1").Value = "ΔΙΕΥΘΥΝΣΗ"
                                                                                                            ws.Cells("F1").Value = "ΕΝΤΟΠΙΣΤΗΚΕ ΩΣ"
                                                                                                            ws.Cells("G1").Value = "Τ.Κ."
                                                                                                            ws.Cells("H1").Value = "ΑΠΟ"
                                                                                                            ws.Cells("I1").Value = "ΕΩΣ"
                                                                                                            ws.Cells("J1").Value = "ΑΠΟ-1"
                                                                                                            ws.Cells("K1").Value = "ΕΩΣ-2"
                                                                                                            ws.Cells("L1").Value = "ΕΞΤΡΑ"
                                                                                                            ws.Cells("M1").Value = "LAT-C"
                                                                                                            ws.Cells("N1").Value = "LON-C"
                                                                                                            ws.Cells("O1").Value = "LAT-D"
                                                                                                            ws.Cells("P1").Value = "LON-D"
                                                                                                            ws.Cells("Q1").Value = "ΠΑΡΑΒΗ"
                                                                                                            ws.Cells("R1").Value = "ΠΑΡΑΔΟΣΗ"
                                                                                                            ' Canceled appointments are filtered out here, so
                                                                                                            ' their rows never appear and they do not shift the
                                                                                                            ' row numbers of the rest.
                                                                                                            Dim appList = (CurrentDay.Apps.Where(Function(xx) xx.Canceled = False).ToList)

                                                                                                            For Each currentApp In appList

                                                                                                                Try
                                                                                                                    ' Data starts under the header row: the first
                                                                                                                    ' appointment, at list index 0, goes to sheet row 2,
                                                                                                                    ' and the next to row 3.
                                                                                                                    Dim ix As Integer = appList.IndexOf(currentApp) + 2
                                                                                                                    ' iTotalExtra starts at today's midnight and is used
                                                                                                                    ' only for its hour and minute, as a running sum of
                                                                                                                    ' extra time.
                                                                                                                    Dim iTotalExtra As Date = Date.Today
                                                                                                                    ' Extra time can come from two sources that add
                                                                                                                    ' together: the route's ExtraTime when ExtraWork is
                                                                                                                    ' set, plus the appointment's own ExtraTime. For
                                                                                                                    ' example, a route extra of 01:30 and an appointment
                                                                                                                    ' extra of 00:45 give 02:15 in column L.
                                                                                                                    If currentApp.ExtraWork = True Then
                                                                                                                        iTotalExtra = iTotalExtra.AddHours(currentApp.Route.ExtraTime.Hour).AddMinutes(currentApp.Route.ExtraTime.Minute)
                                                                                                                    End If
                                                                                                                    If currentApp.ExtraTime.Hour > 0 Or currentApp.ExtraTime.Minute > 0 Then
                                                                                                                        iTotalExtra = iTotalExtra.AddHours(currentApp.ExtraTime.Hour).AddMinutes(currentApp.ExtraTime.Minute)
                                                                                                                    End If

                                                                                                                    ws.Cells($"A{ix}").Value = currentApp.Route.Truck.Plate
                                                                                                                    ws.Cells($"B{ix}").Value = currentApp.Customer.Counter
                                                                                                                    ws.Cells($"C{ix}").Value = currentApp.Customer.FullName
                                                                                                                    ws.Cells($"D{ix}").Value = currentApp.ActualRegion
                                                                                                                    ws.Cells($"E{ix}").Value = currentApp.ActualAddress
                                                                                                                    ws.Cells($"F{ix}").Value = currentApp.ActualFoundAs
                                                                                                                    ws.Cells($"G{ix}").Value = currentApp.ActualAreaCode
                                                                                                                    If Not Object.Equals(currentApp.HourGroup.OID, Guid.Empty) Then
                                                                                                                        ws.Cells($"H{ix}").Value = currentApp.Start.ToString("HH:mm")
                                                                                                                        ws.Cells($"I{ix}").Value = currentApp.Finish.ToString("HH:mm")
                                                                                                                    End If
                                                                                                                    ' The alternative window needs both checks, since
                                                                                                                    ' AltHourGroup may be Nothing or may carry an empty
                                                                                                                    ' OID; in either case J and K stay blank.
                                                                                                                    If Not Object.Equals(currentApp.AltHourGroup, Nothing) Then
                                                                                                                        If Not Object.Equals(currentApp.AltHourGroup.OID, Guid.Empty) Then
                                                                                                                            ws.Cells($"J{ix}").Value = currentApp.AltStart.ToString("HH:mm")
                                                                                                                            ws.Cells($"K{ix}").Value = currentApp.AltFinish.ToString("HH:mm")
                                                                                                                        End If
                                                                                                                    End If

                                                                                                                    ' When both sources add nothing, the sum stays at
                                                                                                                    ' midnight and column L is left empty rather than
                                                                                                                    ' showing 00:00.
                                                                                                                    If iTotalExtra.Hour > 0 Or iTotalExtra.Minute > 0 Then ws.Cells($"L{ix}").Value = iTotalExtra.ToString("HH:mm")
                                                                                                                    ws.Cells($"M{ix}").Value = currentApp.Customer.Lat
                                                                                                                    ws.Cells($"N{ix}").Value = currentApp.Customer.Lon
                                                                                                                    ws.Cells($"O{ix}").Value = currentApp.Customer.DotLat
                                                                                                                    ws.Cells($"P{ix}").Value = currentApp.Customer.DotLon
                                                                                                                    ws.Cells($"Q{ix}").Value = currentApp.HasReceipt
                                                                                                                    ws.Cells($"R{ix}").Value = currentApp.HasDelivery
                                                                                                                Catch ex As Exception
                                                                                                                    num += 1
                                                                                                                End Try
                                                                                                            Next
                                                                                                        Catch ex As Exception

                                                                                                        Finally
                                                                                                            ' This runs on both success and failure, so the Save
                                                                                                            ' below always works on a workbook that has left
                                                                                                            ' update mode.
                                                                                                            wb.EndUpdate()
                                                                                                        End Try

                                                                                                        ' The error count is shown before the file is saved,
                                                                                                        ' and it is shown even when it is zero.
                                                                                                        UiHelper.ShowMessageBox("Εξαγωγή αρχείου", $"Βρέθηκαν {num} σφάλματα")
                                                                                                        ' Save the document.
                                                                                                        Dim f As String = $"{Global.NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.RPT_SaveDocsTo}\{iDay:yyyyMMdd}_{Date.Now:yyyyMMdd_HHmm}.xlsx"
                                                                                                        ' After saving, Process.Start opens the file with
                                                                                                        ' whatever application the system associates with
                                                                                                        ' .xlsx.
                                                                                                        wb.SaveDocument(f, DevExpress.Spreadsheet.DocumentFormat.OpenXml)
                                                                                                        ' Open the saved document.
                                                                                                        System.Diagnostics.Process.Start(f)
                                                                                                    End Using

                                                                                                End Sub))

                With WhatToDO
                    .Caption = "Εξαγωγή"
                    .ImageOptions.Image = Global.NortaVan.Core.Resources.Images.ButtonImages.ExportToXLSX
                End With

                ' The second child action runs ImportMily, which writes route data back into the
                ' day's appointments.
                Dim WhatToFix As DelegateAction = New DelegateAction(Function() True, New System.Action(AddressOf ImportMily))
                With WhatToFix
                    .Caption = "Ενημέρωση"
                    .ImageOptions.Image = Global.NortaVan.Core.Resources.Images.ButtonImages.Download
                End With

                ' The order of adding sets the order of the popup items: export first, then
                ' update.
                _LastMilyAction.Actions.Add(WhatToDO)
                _LastMilyAction.Actions.Add(WhatToFix)

            End If
            Return _LastMilyAction

        End Get
    End Property

    ''' <summary>
    ''' Each chosen file is matched to a Route by the last three characters of its name. Each data
    ''' row is matched to an appointment of the selected day by postcode, and that appointment gets
    ''' its sort order, route and arrival time.
    ''' </summary>
    Private Sub ImportMily()

        Dim fDlg As DevExpress.XtraEditors.XtraOpenFileDialog = New DevExpress.XtraEditors.XtraOpenFileDialog()
        With fDlg
            .Title = "Επιλογή αρχείων δρομολόγησης"
            .Filter = "Αρχεία Excel (Αρχεία xlsx (*.xlsx)|*.xlsx"
            .RestoreDirectory = True
            ' Multiselect lets several route files be imported in one run, all in the same unit of
            ' work.
            .Multiselect = True
        End With

        If fDlg.ShowDialog() = DialogResult.OK Then
            ' The day comes from the AppSum selected now, and it limits the appointments that can
            ' be updated.
            Dim CurrentDay As Date = CType(Target.AppSums.SelectedItem, AppSum).Day
            ' One unit of work serves all files, so the appointments and the matched routes belong
            ' to the same session and can reference each other.
            Dim _uow As oUnitOfWork = dbHelper.NewUnitOfWork
            ' The candidates are every appointment on that day, canceled ones included, and the
            ' count in the final message is taken from this list.
            Dim iApps As List(Of Appointment) = (From a As Appointment In _uow.Query(Of Appointment) Where a.DoDate = CurrentDay).ToList
            Dim imported = 0
            For Each Item In fDlg.FileNames
                ' The route code is the tail of the file name after ".xlsx" and trailing spaces
                ' are removed. For example, "…\Route 012 .xlsx" becomes "…\Route 012", giving code
                ' "012".
                Dim Code As String = Item.Replace(".xlsx", "").TrimEnd(" "c)
                Code = Code.Substring(Code.Length - 3, 3)

                ' When no route has that code, the whole file is skipped without a message and
                ' adds nothing to the imported count.
                Dim myRoute As Route = (From Trk As Route In _uow.Query(Of Route) Where Trk.CODE = Code).FirstOrDefault
                If Not Object.Equals(myRoute, Nothing) Then

                    Using wb As New Workbook()
                        wb.LoadDocument(Item)
                        Dim ws As Worksheet = wb.Sheets(0)
                        Debug.WriteLine(ws.Name)
                        ' Row indexes are zero-based, so starting at 1 skips the header row and
                        ' reads up to the last used row. Column A holds the order, E the postcode
                        ' and L the arrival time.
                        For ir As Integer = 1 To ws.Rows.LastUsedIndex
                            Try
                                Dim orderIndex = ws.Rows(ir)("A").Value
                                Dim PostCode = ws.Rows(ir)("E").Value
                                Dim arrivalTime = ws.Rows(ir)("L").Value
                                ' Only the first appointment whose ActualAreaCode equals the row's
                                ' postcode is taken. If two appointments share a postcode, the
                                ' first one is updated every time and the other never is.
                                Dim iApp As Appointment = (From ap As Appointment In iApps Where ap.ActualAreaCode = PostCode).FirstOrDefault

                                Dim parsedDate As Date
                                ' A row is applied only when its arrival cell text parses as a
                                ' date or time and a matching appointment exists; other rows are
                                ' passed over without counting.
                                If Date.TryParse(arrivalTime.TextValue, parsedDate) Then
                                    If Not Object.Equals(iApp, Nothing) Then
                                        iApp.Sort = orderIndex.NumericValue
                                        iApp.Route = myRoute
                                        ' Only the hour and minute of the parsed value are used,
                                        ' set on the selected day. For example, "14:35" gives that
                                        ' day at 14:35, and any seconds are dropped.
                                        iApp.Arrival = CurrentDay.Date.AddHours(parsedDate.Hour).AddMinutes(parsedDate.Minute)
                                        ' Changes are committed row by row, so rows already
                                        ' applied stay saved even if a later row or file fails.
                                        _uow.CommitChanges()
                                        ' imported counts applied rows, not distinct appointments,
                                        ' so a postcode that repeats across rows is counted each
                                        ' time.
                                        imported += 1
                                    End If
                                End If
                            Catch ex As Exception

                            End Try
                        Next
                    End Using
                End If
            Next
            Dim s As String = $"Ενημερώθηκαν {imported} από {iApps.Count} εγγραφές"
            UiHelper.ShowMessageBox("Ενημέρωση από αρχείο δρομολογίου", s)
        End If
    End Sub

    ''' <summary>
    ''' The per-customer commands are enabled only while a current customer is set.
    ''' </summary>
    Public Function canExecuteFunction() As Boolean
        Return Not Object.Equals(Target.CurrentCustomer, Nothing)
    End Function

    Public Function canExecuteAddFunction() As Boolean
        Return True
    End Function
    Public Sub DeleteActionFunction()
        ' The delete command only shows a notice and does not delete anything.
        UiHelper.ShowMessageBox("Εφαρμογή", "Δεν υποστηρίζεται", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub
    Public Function canGeocodeFunction() As Boolean
        Return False
    End Function
    Public Sub GeocodeCustomer()

    End Sub
    Public Function canSetAsActiveFunction() As Boolean
        Return False
    End Function
    Public Sub actionFunction()

    End Sub
    Public Function canExecuteViewFunction() As Boolean
        Return True
    End Function

    Public Function CanExecuteCustomerButton() As Boolean
        Return True
    End Function
    Public Sub Customer_Empty()

    End Sub

    Protected Friend Sub Customer_Create()
        ' Each new customer gets its own new unit of work, which keeps an abandoned editor's
        ' changes apart from other sessions.
        Dim iNewCustomer As New Customer(dbHelper.NewUnitOfWork)
        UiHelper.Editors.ShowEditor(Me, iNewCustomer, AddressOf Customer_NewDone, Nothing, True, False, True, False)
    End Sub

    ''' <summary>
    ''' Like Customer_Create, but the editor opens prefilled: the given name goes into LastName and
    ''' the phone into HomePhone, and the default name is used when none is passed.
    ''' </summary>
    Protected Friend Sub Customer_New(Optional FullName As String = "Αγνωστος", Optional Phone As String = Nothing)
        Dim iNewCustomer As New Customer(dbHelper.NewUnitOfWork)
        iNewCustomer.LastName = FullName
        iNewCustomer.HomePhone = Phone
        UiHelper.Editors.ShowEditor(Me, iNewCustomer, AddressOf Customer_NewDone, Nothing, True, False, True, False)
    End Sub
    Public Sub Customer_Edit()

        If Not Object.Equals(Target.CurrentCustomer, Nothing) Then
            ' The editor gets the class info and OID instead of the object, so it loads the
            ' customer itself. selectCustomer is passed as the second callback.
            UiHelper.Editors.ShowEditor(Me, Target.CurrentCustomer.ClassInfo, Target.CurrentCustomer.OID, AddressOf Customer_EditDone, AddressOf selectCustomer, False, True, False, False)
        ElseIf Object.Equals(Target.CurrentCustomer, Nothing) Then
            UiHelper.ShowMessageBox("Τροποποίηση πελάτη", "Δεν έχετε επιλέξει πελάτη", MessageBoxButtons.OK, MessageBoxIcon.None)
        ElseIf Object.Equals(Target.CurrentCustomer.OID, Guid.Empty) Then
            UiHelper.ShowMessageBox("Τροποποίηση πελάτη", "Η εγγραφή δεν επιτρέπεται να μεταβληθεί", MessageBoxButtons.OK, MessageBoxIcon.None)
        End If

    End Sub
    Public Sub Customer_Note()
        ' The navigation bar is hidden before the check, so it is hidden even when no customer is
        ' selected.
        UiHelper.Navigation.HideNavigationBar()
        If Not Object.Equals(Target.CurrentCustomer, Nothing) Then
            Dim UoW As oUnitOfWork = dbHelper.NewUnitOfWork
            Dim iCustomerNote As Note = New Note(UoW)
            ' The customer is fetched again by key inside the note's unit of work, because an XPO
            ' reference must point to an object from the same session as the note.
            iCustomerNote.Customer = CType(UoW.GetObjectByKey(Target.CurrentCustomer.ClassInfo, Target.CurrentCustomer.OID), Customer)
            iCustomerNote.Type = 0
            UiHelper.Editors.ShowEditor(Me, iCustomerNote, AddressOf Customer_NoteDone, Nothing, True, False, True, False)
        ElseIf Object.Equals(Target.CurrentCustomer, Nothing) Then
            UiHelper.ShowMessageBox("Νέα σημείωση", "Δεν έχετε επιλέξει πελάτη", MessageBoxButtons.OK, MessageBoxIcon.None)
        ElseIf Object.Equals(Target.CurrentCustomer.OID, Guid.Empty) Then
            UiHelper.ShowMessageBox("Νέα σημείωση", "Η εγγραφή δεν επιτρέπεται να μεταβληθεί", MessageBoxButtons.OK, MessageBoxIcon.None)
        End If
    End Sub

    ''' <summary>
    ''' Editor callbacks: the saved customer, or the customer of the saved note, becomes the current one.
    ''' </summary>
    Private Sub Customer_NewDone(ByRef Row As Object)
        UpdateView(CType(Row, DevExpress.Xpo.XPCustomObject))
    End Sub
    Private Sub Customer_EditDone(ByRef Row As Object)
        UpdateView(CType(Row, DevExpress.Xpo.XPCustomObject))
    End Sub
    Private Sub Customer_NoteDone(ByRef Row As Object)
        UpdateView(CType(Row, DevExpress.Xpo.XPCustomObject))
    End Sub
    ''' <summary>
    ''' Editor callback after the current customer is deleted: no customer is current any more.
    ''' </summary>
    Private Sub selectCustomer(ByRef Row As Object)
        ' The current customer is cleared by setting an empty OID, and the page is activated again
        ' as the visible container.
        Target.SetCurrentCustomer(Guid.Empty, True, False)
        UiHelper.View.ActivateContainer(Me)
    End Sub
#End Region

End Class
