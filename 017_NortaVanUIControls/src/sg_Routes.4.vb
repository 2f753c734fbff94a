' Builds the popup actions of the routes screen and runs the route-wide operations behind their
' buttons. CommunicationAction, TimoPopAction, ToolsAction and FilesAction each create a
' DelegatePopupControlAction with a vertical WindowsUIButtonPanel on first call and keep it in a
' field, so later calls return the same action and panel. The handlers that touch data start from
' the route focused in Routes.dx_views_main, walk its appointments in Sort order and then each
' appointment's documents. The lock handlers commit through each document's own oUnitOfWork
' session. The invoicing handler collects documents of the chosen AppType and hands them to
' UiHelper.ShowInvoicingList.
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Device.Location
Imports System.Web
Imports System.Web.UI.WebControls
Imports DevExpress.Data
Imports DevExpress.DataAccess.ConnectionParameters
Imports DevExpress.DataAccess.Sql
Imports DevExpress.Charts.Native
Imports DevExpress.Diagram.Core
Imports DevExpress.Images
Imports DevExpress.Mvvm
Imports DevExpress.Mvvm.UI.Interactivity
Imports DevExpress.Mvvm.UI
Imports DevExpress.Mvvm.UI.ModuleInjection
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.ToolbarForm
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraExport
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraTab
Imports NortaVan.Core.Resources
Imports NortaVan.Core.Resources.Images
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraTreeList
Imports NortaVan.Data.Controler
Imports System.Data.Common
Imports System.Net.Http
Imports System.Text.Json
Imports System.Text.Json.Serialization
Imports DevExpress.Map
Imports NortaVan.Data.Siore
Imports NortaVan.UI.BaseObjects
Imports DevExpress.Charts.Model
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraLayout
Imports DevExpress.XtraTreeList.Data
Imports NortaVan.Utils.Weblogs
Imports NortaVan.Utils.Viva
Imports NortaVan.Utils.MyData
Imports NortaVan.Utils.Tracking
Imports NortaVan.Data.MobilePoint
Imports NortaVan.Data.UltraMobile
Imports NortaVan.Data.RalvoRix
Imports DevExpress.Dashboard.Model
Imports DevExpress.DashboardCommon
Imports DevExpress.XtraCharts.Wizard
Imports NortaVan.Utils.Paradromes
Imports System.Security
Imports NortaVan.Data.SqLiteDAL
Imports NortaVan.Services.SmsClient
Imports NortaVan.Data.Tables
Imports Motorola.Snapi
Imports DevExpress.CodeParser
Imports DevExpress.XtraMap.Graphics
Imports DevExpress.XtraMap
Imports NortaVan.Data.Orbit
Imports DevExpress.Export
Imports DevExpress.Internal

Partial Public Class sg_Routes
    Inherits SplitGroup

    ''' <summary>
    ''' Locks the unprinted deliveries of the focused route: each gets PRINTED = True and the Carpet
    ''' of each of its Outgoings is marked Finalized. ct counts documents, not carpets. For example,
    ''' a route with two unprinted deliveries and one already printed gives ct = 2. A second click
    ''' then finds only printed deliveries and reports that no documents were found.
    ''' </summary>
    Private Sub Button_Lock_Click(sender As Object, e As EventArgs)
        Try
            SplashScreenManager.ShowDefaultWaitForm(Map.FindForm, True, True, "Αναζήτηση φωτογραφιών δρομολογίου", "Παρακαλώ περιμένετε...")
            ' With no focused row, GetFocusedRow gives Nothing and DirectCast passes it through.
            ' Reading .Appointments then throws a NullReferenceException, which the outer Catch
            ' shows in a message box.
            Dim apts As XPCollection(Of NortaVan.Data.PersistentObjects.Model.Appointment) = DirectCast(Routes.dx_views_main.GetFocusedRow, NortaVan.Data.PersistentObjects.Model.Route).Appointments
            Dim ct As Integer = 0
            ' ToList copies the Sort-ordered appointments into a list before the loop, so the
            ' commits inside the loop run over that list rather than over the live XPCollection.
            Dim sorted = apts.OrderBy(Function(ap) ap.Sort).Select(Function(ap) ap).ToList
            For Each ap In sorted
                Try
                    For Each apd In ap.Documents
                        Try
                            ' Equals(..., Nothing) is True only when Document is Nothing, so this
                            ' skips empty links. isDelivery is checked first so the DirectCast to
                            ' Delivery below only sees deliveries.
                            If Not Equals(apd.Document, Nothing) AndAlso apd.isDelivery Then
                                If Not apd.Document.PRINTED Then
                                    ' PRINTED and the carpet flags are saved by the same commit
                                    ' below. If a Carpet is Nothing, the exception jumps to the
                                    ' inner Catch, so that document is neither committed nor
                                    ' counted and the loop moves on to the next one.
                                    apd.Document.PRINTED = True
                                    For Each x In DirectCast(apd.Document, Delivery).Outgoings
                                        x.Carpet.Finalized = True
                                    Next
                                    ' Each document is committed on its own, so a failure on one
                                    ' delivery does not undo deliveries already committed earlier
                                    ' in the loop.
                                    DirectCast(apd.Session, oUnitOfWork).CommitChanges()
                                    ct += 1
                                End If
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                Catch ex As Exception

                End Try

            Next


            ' The wait form is closed before the result message appears, so it does not stay over
            ' the dialog. The same check in Finally covers the exception path, and the
            ' IsSplashFormVisible test makes that second close do nothing once the form is gone.
            If SplashScreenManager.Default IsNot Nothing Then
                If SplashScreenManager.Default.IsSplashFormVisible Then
                    SplashScreenManager.CloseDefaultWaitForm()
                End If
            End If
            If ct = 0 Then
                UiHelper.ShowMessageBox("Τιμολόγηση", "Δεν βρέθηκαν παραστατικά", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                UiHelper.ShowMessageBox("Τιμολόγηση", $"Κλειδώθηκαν {ct} παραστατικά", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ct = 0
            End If

        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρτωση φωτογραφιών", ex.Message, MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation)

        Finally
            If SplashScreenManager.Default IsNot Nothing Then
                If SplashScreenManager.Default.IsSplashFormVisible Then
                    SplashScreenManager.CloseDefaultWaitForm()
                End If
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Finalizes the carpets of unprinted deliveries without setting PRINTED, so repeated clicks
    ''' reach the same deliveries again. Here ct counts carpets: two unprinted deliveries with 3 and
    ''' 2 Outgoings give ct = 5.
    ''' </summary>
    Private Sub Button_LockCarpets_Click(sender As Object, e As EventArgs)
        Try
            SplashScreenManager.ShowDefaultWaitForm(Map.FindForm, True, True, "Κλείδωμα ειδων", "Παρακαλώ περιμένετε...")
            Dim apts As XPCollection(Of NortaVan.Data.PersistentObjects.Model.Appointment) = DirectCast(Routes.dx_views_main.GetFocusedRow, NortaVan.Data.PersistentObjects.Model.Route).Appointments
            Dim ct As Integer = 0
            Dim sorted = apts.OrderBy(Function(ap) ap.Sort).Select(Function(ap) ap).ToList
            For Each ap In sorted
                Try
                    For Each apd In ap.Documents
                        Try
                            If Not Equals(apd.Document, Nothing) AndAlso apd.isDelivery Then
                                ' Deliveries already locked by Button_Lock_Click are skipped,
                                ' because that handler finalized their carpets when it set
                                ' PRINTED.
                                If Not apd.Document.PRINTED Then
                                    For Each x In DirectCast(apd.Document, Delivery).Outgoings
                                        x.Carpet.Finalized = True
                                        ' ct rises for each carpet before the commit on the next
                                        ' lines. If that commit throws, the carpets of that
                                        ' delivery are still in the count.
                                        ct += 1
                                    Next
                                    DirectCast(apd.Session, oUnitOfWork).CommitChanges()
                                End If
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                Catch ex As Exception

                End Try

            Next


            If SplashScreenManager.Default IsNot Nothing Then
                If SplashScreenManager.Default.IsSplashFormVisible Then
                    SplashScreenManager.CloseDefaultWaitForm()
                End If
            End If
            If ct = 0 Then
                UiHelper.ShowMessageBox("Τιμολόγηση", "Δεν βρέθηκαν ειδη", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                UiHelper.ShowMessageBox("Τιμολόγηση", $"Κλειδώθηκαν {ct} είδη", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ct = 0
            End If
        Catch ex As Exception
            UiHelper.ShowMessageBox("Κλείδωμα ειδων", ex.Message, MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation)

        Finally
            If SplashScreenManager.Default IsNot Nothing Then
                If SplashScreenManager.Default.IsSplashFormVisible Then
                    SplashScreenManager.CloseDefaultWaitForm()
                End If
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Shows the wait form and closes it again in Finally. No route data is read or changed here.
    ''' </summary>
    Private Sub Button_RenumberInc_Click(sender As Object, e As EventArgs)
        Try
            SplashScreenManager.ShowDefaultWaitForm(Map.FindForm, True, True, "Αναζήτηση φωτογραφιών δρομολογίου", "Παρακαλώ περιμένετε...")
        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρτωση φωτογραφιών", ex.Message, MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation)
        Finally
            If SplashScreenManager.Default IsNot Nothing Then
                If SplashScreenManager.Default.IsSplashFormVisible Then
                    SplashScreenManager.CloseDefaultWaitForm()
                End If
            End If
        End Try
    End Sub

    Private Sub Button_BulkPrintReceipts_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Lazily builds the Communication popup, whose two buttons are stacked vertically in a 90 by
    ''' 150 panel without wrapping. CanShowMainActions decides when it is shown, the same delegate
    ''' TimoPopAction and ToolsAction use.
    ''' </summary>
    Private Function CommunicationAction() As DelegatePopupControlAction

        If Equals(_CommunicationAction, Nothing) Then
            _CommunicationAction = New DelegatePopupControlAction(AddressOf CanShowMainActions)
            Dim panel As WindowsUIButtonPanel = New WindowsUIButtonPanel()
            With panel
                Dim btn_sms = New WindowsUIButton With {.Caption = "Μηνύματα"}
                Dim btn_prd = New WindowsUIButton With {.Caption = "Παραγωγή"}
                AddHandler btn_sms.Click, AddressOf Button_Sms_Click
                AddHandler btn_prd.Click, AddressOf Button_Production_Click
                .Buttons.AddRange(New WindowsUIButton() {btn_sms, btn_prd})
                .Orientation = Orientation.Vertical
                .Size = New System.Drawing.Size(90, 150)
                .WrapButtons = False
            End With
            With _CommunicationAction
                .Caption = "Επικοινωνία"
                .Type = ActionType.Navigation
                .Edge = ActionEdge.Right
                .Behavior = ActionBehavior.Default
                .Image = ButtonImages.Refresh
                .Control = panel
            End With
        End If
        Return _CommunicationAction
    End Function

    Private Sub Button_Sms_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button_Production_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Builds the invoicing popup with one button per AppType stored in the database. The AppTypes
    ''' are read only on this first build, so a type added later shows no button on this instance.
    ''' </summary>
    Private Function TimoPopAction() As DelegatePopupControlAction

        If Equals(_TimoPopAction, Nothing) Then
            _TimoPopAction = New DelegatePopupControlAction(AddressOf CanShowMainActions)
            Dim panel As WindowsUIButtonPanel = New WindowsUIButtonPanel()
            With panel
                ' types is enumerated for the buttons and counted again for the panel height on
                ' the Size line below.
                Dim types = uow.Query(Of NortaVan.Data.PersistentObjects.Model.AppType)()
                For Each au As NortaVan.Data.PersistentObjects.Model.AppType In types
                    ' Tag keeps the AppType on its button, so the single shared handler
                    ' TimoPopButton_Click can tell which type was pressed.
                    Dim btn = New WindowsUIButton With {.Caption = au.DESCRIPTION, .Tag = au}
                    AddHandler btn.Click, AddressOf TimoPopButton_Click
                    .Buttons.Add(btn)
                Next
                .Orientation = Orientation.Vertical
                ' The panel is 80 pixels high per type: three AppTypes give a height of 240, and
                ' no AppTypes give a height of 0.
                .Size = New System.Drawing.Size(90, 80 * types.Count)
                .WrapButtons = True
            End With
            With _TimoPopAction
                .Caption = "Τιμολόγηση"
                .Type = ActionType.Navigation
                .Edge = ActionEdge.Right
                .Behavior = ActionBehavior.Default
                .Image = ButtonImages.Copy
                .Control = panel
            End With
        End If
        Return _TimoPopAction
    End Function

    ''' <summary>
    ''' Collects the documents of the focused route for the AppType of the pressed button, in route
    ''' order: appointments by Sort, then each appointment's documents in collection order. The list
    ''' is passed to UiHelper.ShowInvoicingList. An empty list only shows a message, and
    ''' ShowInvoicingList is not called.
    ''' </summary>
    Private Sub TimoPopButton_Click(sender As Object, e As EventArgs)
        Try
            Dim apts As XPCollection(Of NortaVan.Data.PersistentObjects.Model.Appointment) = DirectCast(Routes.dx_views_main.GetFocusedRow, NortaVan.Data.PersistentObjects.Model.Route).Appointments
            ' sender is the WindowsUIButton the handler was attached to in TimoPopAction, and its
            ' Tag holds that button's AppType.
            Dim typ As NortaVan.Data.PersistentObjects.Model.AppType = DirectCast(CType(sender, WindowsUIButton).Tag, NortaVan.Data.PersistentObjects.Model.AppType)
            ' Related holds a full type name as a string. Only the Delivery and Receipt names do
            ' any work; the Sale name and any other value leave the Select without action.
            Select Case typ.Related
                Case "NortaVan.Data.PersistentObjects.Model.Delivery"
                    Dim del As New List(Of Delivery)
                    For Each ap In apts.OrderBy(Function(x) x.Sort).Select(Function(x) x).ToList
                        For Each apd In ap.Documents
                            Try
                                If Not Equals(apd.Document, Nothing) Then
                                    If Not Equals(apd.Document, Nothing) Then
                                        ' No isDelivery check is made here. A document of another
                                        ' type makes DirectCast throw, and the inner Catch drops
                                        ' it, so del holds only Delivery objects.
                                        del.Add(DirectCast(apd.Document, Delivery))
                                    End If

                                End If
                            Catch ex As Exception

                            End Try
                        Next
                    Next
                    If del.Count = 0 Then
                        UiHelper.ShowMessageBox("Τιμολόγηση", "Δεν βρέθηκαν παραστατικά", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                    End If
                    UiHelper.ShowInvoicingList(Me, del)

                Case "NortaVan.Data.PersistentObjects.Model.Receipt"
                    Dim del As New List(Of Receipt)
                    For Each ap In apts.OrderBy(Function(x) x.Sort).Select(Function(x) x).ToList
                        For Each apd In ap.Documents
                            Try
                                If Not Equals(apd.Document, Nothing) Then
                                    ' As in the Delivery case, documents that are not Receipts
                                    ' fail the cast and are skipped by the inner Catch.
                                    del.Add(DirectCast(apd.Document, Receipt))
                                End If
                            Catch ex As Exception

                            End Try
                        Next
                    Next
                    If del.Count = 0 Then
                        UiHelper.ShowMessageBox("Τιμολόγηση", "Δεν βρέθηκαν παραστατικά", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                    End If
                    UiHelper.ShowInvoicingList(Me, del)
                Case "NortaVan.Data.PersistentObjects.Model.Sale"

            End Select
        Catch ex As Exception
            ' Any other failure, such as no focused route, ends the handler with an error message.
            UiHelper.ShowMessageBox("Τιμολόγηση", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The route tools: lock the documents, finalize the carpets, renumber and print the receipts of
    ''' the focused route. Built once and cached in the field, like CommunicationAction.
    ''' </summary>
    Private Function ToolsAction() As DelegatePopupControlAction
        If Equals(_ToolsAction, Nothing) Then
            _ToolsAction = New DelegatePopupControlAction(AddressOf CanShowMainActions)
            Dim panel As New WindowsUIButtonPanel()
            With panel
                Dim btn_lock = New WindowsUIButton With {.Caption = "Κλείδωμα"}
                Dim btn_lockCarpets = New WindowsUIButton With {.Caption = "Κλείδωμα χαλιών"}
                Dim btn_renumber = New WindowsUIButton With {.Caption = "Αρίθμηση"}
                Dim btn_print = New WindowsUIButton With {.Caption = "Εκτύπωση αποδείξεων"}
                AddHandler btn_lock.Click, AddressOf Button_Lock_Click
                AddHandler btn_lockCarpets.Click, AddressOf Button_LockCarpets_Click
                AddHandler btn_renumber.Click, AddressOf Button_RenumberInc_Click
                AddHandler btn_print.Click, AddressOf Button_BulkPrintReceipts_Click
                ' The array order sets the top-to-bottom order of the buttons in the vertical
                ' panel. Each button is wired to its own handler on the lines above.
                .Buttons.AddRange(New WindowsUIButton() {btn_lock, btn_lockCarpets, btn_renumber, btn_print})
                .Orientation = Orientation.Vertical
                ' A fixed height of 300 for the four unwrapped buttons.
                .Size = New System.Drawing.Size(90, 300)
                .WrapButtons = False
            End With
            With _ToolsAction
                .Caption = "Εργαλεία"
                .Type = ActionType.Navigation
                .Edge = ActionEdge.Right
                .Behavior = ActionBehavior.Default
                .Image = ButtonImages.tools
                .Control = panel
            End With
        End If
        Return _ToolsAction
    End Function

    ''' <summary>
    ''' The routes' file: exports the routes grid to an Excel file that the user chooses.
    ''' </summary>
    Private Function FilesAction() As DelegatePopupControlAction
        If Equals(_FilesAction, Nothing) Then
            ' This action uses CanShowFilesActions, so its visibility is decided apart from the
            ' other popups, which use CanShowMainActions.
            _FilesAction = New DelegatePopupControlAction(AddressOf CanShowFilesActions)
            Dim panel As New WindowsUIButtonPanel()
            With panel
                Dim btn_export = New WindowsUIButton With {.Caption = "Εξαγωγή", .Image = ButtonImages.ExportToXLSX}
                ' The lambda ignores sender and e. Using disposes the dialog after each click, and
                ' a cancelled dialog writes no file.
                AddHandler btn_export.Click, Sub()
                                                 ' The filter allows only .xlsx, and the proposed
                                                 ' file name already carries that extension.
                                                 ' SaveFileDialog adds the extension by default when
                                                 ' the user types a name without one.
                                                 Using dlg As New SaveFileDialog With {.Filter = "Excel (*.xlsx)|*.xlsx", .FileName = "Δρομολόγια.xlsx"}
                                                     If dlg.ShowDialog() = DialogResult.OK Then Grid.ExportToXlsx(dlg.FileName)
                                                 End Using
                                             End Sub
                .Buttons.Add(btn_export)
                .Orientation = Orientation.Vertical
                .Size = New System.Drawing.Size(90, 90)
                .WrapButtons = False
            End With
            With _FilesAction
                .Caption = "Αρχεία"
                .Type = ActionType.Navigation
                .Edge = ActionEdge.Right
                .Behavior = ActionBehavior.Default
                .Image = ButtonImages.ExportToXLSX
                .Control = panel
            End With
        End If
        Return _FilesAction
    End Function


End Class
