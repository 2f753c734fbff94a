' Handles the customer analysis flyout's user actions: the main page's command buttons,
' double-clicks on grid rows that open the matching record editor, and the callbacks that run when
' that editor is saved or cancelled. The double-click handler passes RefreshValue and
' CancelChanges to the editor, so control returns through them after editing. Both callbacks first
' reactivate the "CallCenter" container. RefreshValue then patches the grid in place, rebuilds the
' balance data, or reloads the object. Printing collects the current view's rows and the
' customer's details into report parameters and a CustomerReportTag for preview, relying on the
' CurrentView and Customer state held elsewhere in the class.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraSplashScreen
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects

Partial Public Class uc_CustomerAnalysis
    Inherits oFlyoutPanelControlBase

    ''' <summary>
    ''' One line of the balance grid; the double-click handler reads its Table and OID to decide
    ''' which persistent type to load and which key to load it by.
    ''' </summary>
    Public Class BalanceRow
        Public Property AA As Integer
        Public Property Table As String
        Public Property OID As Guid
        Public Property Published As Date
        Public Property Category As String
        Public Property Type As String
        Public Property Serie As String
        Public Property Number As Long
        Public Property Pieces As Integer
        Public Property Credit As Decimal
        Public Property Debit As Decimal
        Public Property Advance As Decimal
        Public Property Remarks As String
        Public Property Total As Decimal
        Public Property Branch As Branch
        Public Property Address As String
        Public Property Customer As String
        Public Property TaxMark As String
        Public Property Printed As Boolean
    End Class

#Region "Fluent Design Customization"

    Public Class OnActionClick
        Public Tag As Object
    End Class

    Private Sub dx_pg_Main_ButtonClick(ByVal sender As Object, ByVal e As ButtonEventArgs) Handles dx_pg_Main.ButtonClick
        ' The button Tag, converted to Short, picks the action: 0 closes, 1 reloads the selected
        ' page's grid, 2 prints the current view, 3 adds a record; other numbers do nothing and a
        ' non-numeric Tag makes CShort throw.
        Select Case CShort(DirectCast(e.Button, WindowsUIButton).Tag)
            Case 0
                MyBase.HidePopup()
            Case 1
                Try
                    SplashScreenManager.ShowDefaultWaitForm(DirectCast(UiHelper.Manager.ContainerControl, Form), True, True, "Φόρτωση δεδομένων", "Παρακαλώ περιμένετε...")
                    ' The selected document's Tag goes through Short to the View enum, so each
                    ' page's Tag must hold the numeric value of its View member.
                    GetGridData(CType(CShort(CType(dx_pg_Main, DocumentSelector).SelectedDocument.Tag), View), 0, True, Nothing)
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Φόρτωση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    ' Runs even when loading fails, so the wait form never stays open; the
                    ' visibility check avoids closing a form that isn't shown.
                    If Not SplashScreenManager.Default Is Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then
                        SplashScreenManager.CloseDefaultWaitForm()
                    End If
                End Try
            Case 2
                Try
                    Dim name As String = CurrentView.Name
                    ' The layout folder is the startup path plus the view name, e.g. a view named
                    ' Balance gives StartupPath\Layouts\Reports\Customer\Balance.
                    Dim Dir As String = String.Format("{0}\Layouts\Reports\Customer\{1}", System.Windows.Forms.Application.StartupPath, name)
                    Dim row As New List(Of Object)

                    With CurrentView
                        ' Row handles 0 to RowCount-1 follow the view's current filtering and
                        ' sorting, so the report receives the rows in the order the grid shows
                        ' them.
                        For i As Integer = 0 To .RowCount - 1
                            row.Add(.GetRow(i))
                        Next
                    End With
                    Dim CodeParam As New Parameter With {.Name = "Code", .Type = GetType(System.String), .Value = Customer.Counter, .Visible = False}
                    Dim FirmParam As New Parameter With {.Name = "Firm", .Type = GetType(System.String), .Value = Customer.Firm, .Visible = False}
                    Dim FullNameParam As New Parameter With {.Name = "FullName", .Type = GetType(System.String), .Value = Customer.FullName, .Visible = False}
                    Dim AddressParam As New Parameter With {.Name = "Address", .Type = GetType(System.String), .Value = Customer.Address, .Visible = False}
                    ' Region, City, Profession and TaxOffice are dereferenced here, so a customer
                    ' missing any of them raises an exception that the Catch below shows as a
                    ' message.
                    Dim RegionParam As New Parameter With {.Name = "Region", .Type = GetType(System.String), .Value = Customer.Region.DESCRIPTION, .Visible = False}
                    Dim CityParam As New Parameter With {.Name = "City", .Type = GetType(System.String), .Value = Customer.Region.City.DESCRIPTION, .Visible = False}
                    Dim ProffesionParam As New Parameter With {.Name = "Proffesion", .Type = GetType(System.String), .Value = Customer.Profession.DESCRIPTION, .Visible = False}
                    Dim VatParam As New Parameter With {.Name = "Vat", .Type = GetType(System.String), .Value = Customer.Vat, .Visible = False}
                    Dim TaxOfficeParam As New Parameter With {.Name = "TaxOffice", .Type = GetType(System.String), .Value = Customer.TaxOffice.DESCRIPTION, .Visible = False}
                    Dim HomePhoneParam As New Parameter With {.Name = "HomePhone", .Type = GetType(System.String), .Value = Customer.HomePhone, .Visible = False}
                    Dim WorkPhoneParam As New Parameter With {.Name = "WorkPhone", .Type = GetType(System.String), .Value = Customer.WorkPhone, .Visible = False}
                    Dim MobilePhoneParam As New Parameter With {.Name = "MobilePhone", .Type = GetType(System.String), .Value = Customer.MobilePhone, .Visible = False}
                    Dim OtherPhoneParam As New Parameter With {.Name = "OtherPhone", .Type = GetType(System.String), .Value = Customer.OtherPhone, .Visible = False}
                    ' The filter goes in twice: as display text in this parameter and as the
                    ' criteria object on the tag.
                    Dim FilterParam As New Parameter With {.Name = "Filter", .Type = GetType(System.String), .Value = CurrentView.FilterPanelText, .Visible = False}

                    Dim Parameters As DevExpress.XtraReports.Parameters.Parameter() = {CodeParam, FirmParam, FullNameParam, AddressParam, RegionParam, CityParam, ProffesionParam, VatParam, TaxOfficeParam, HomePhoneParam, WorkPhoneParam, MobilePhoneParam, OtherPhoneParam, FilterParam}

                    Dim t As New CustomerReportTag With {
                        .OID = Customer.OID,
                        .Dir = New IO.DirectoryInfo(Dir),
                        .Parameters = Parameters,
                        .DataSource = row,
                        .Criteria = CurrentView.ActiveFilterCriteria
                    }
                    UiHelper.ShowPreviewGroup(UiHelper.View.ActiveContentContainer, t, False)
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Εκτύπωση", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case 3
                ' Uses the same Tag-to-View conversion as the reload action, so both act on the
                ' same page type.
                AddNewRecord(CType(CShort(CType(dx_pg_Main, DocumentSelector).SelectedDocument.Tag), View))
        End Select
    End Sub

    Private Sub aaa_NavigationBarsButtonClick(ByVal sender As Object, ByVal e As NavigationBarsButtonClickEventArgs) Handles WindowsUIView.NavigationBarsButtonClick
        ' Tag.Args is resolved late-bound, so a Tag object without an Args member fails at run
        ' time; only the Exit action is consumed, and every other button is left for default
        ' handling.
        If Not Equals(e.Button.Tag, Nothing) Then
            If e.Button.Tag.Args.Action = ContentContainerAction.Exit Then
                e.Handled = True
                MyBase.HidePopup(False)
            Else
                e.Handled = False
            End If
        Else
            e.Handled = False
        End If
    End Sub

    Public Sub IndexGrid_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)

        ' The screen mouse position is converted to grid client coordinates for the hit test, so
        ' clicks on headers or empty space open nothing.
        Dim g As GridView = CType(sender, GridView)

        Dim cp As Control = g.GridControl
        Dim p As Point = cp.PointToClient(sender.GridControl.MousePosition)
        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = g.CalcHitInfo(p)

        If info.InRow OrElse info.InRowCell Then
            If Not Equals(g.GetFocusedRow(), Nothing) Then
                ' The grid's Name selects how the focused row becomes an editable object and which
                ' editor overload is used.
                If g.Name = View.Apps.ToString() Then
                    UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, CType(g.GetFocusedRow(), Appointment).ClassInfo, CType(g.GetFocusedRow(), Appointment).OID, AddressOf RefreshValue, AddressOf CancelChanges, False, True, False, False)
                ElseIf g.Name = "Carpets" Then
                    ' Rows of the "Carpets" grid are xtraInfo summaries; the Carpet is loaded by
                    ' their OID in a new unit of work before editing.
                    Dim oid As Long = CType(g.GetFocusedRow(), xtraInfo).OID
                    Dim Carpet As Carpet = CType(dbHelper.NewUnitOfWork().GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Carpet), oid, True), Carpet)
                    UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, Carpet, AddressOf RefreshValue, AddressOf CancelChanges, False, True, False, False)
                ElseIf g.Name = "Balance" Then
                    Dim x = g.GetFocusedRow()
                    Dim row As Object = Nothing

                    ' Late-bound access to Table and OID; any Table value besides the four listed
                    ' leaves row as Nothing, so no editor opens.
                    Select Case x.Table
                        Case "Receipts"
                            row = dbHelper.NewUnitOfWork().GetObjectByKey(GetType(Receipt), x.OID)
                        Case "Deliveries"
                            row = dbHelper.NewUnitOfWork().GetObjectByKey(GetType(Delivery), x.OID)
                        Case "Sales"
                            row = dbHelper.NewUnitOfWork().GetObjectByKey(GetType(Sale), x.OID)
                        Case "Payments"
                            row = dbHelper.NewUnitOfWork().GetObjectByKey(GetType(Payment), x.OID)
                    End Select

                    If Not Equals(row, Nothing) Then
                        UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, row, AddressOf RefreshValue, AddressOf CancelChanges, False, True, False, False)
                    End If
                ElseIf g.Name = "CarpetsNew" Then
                    ' Rows of "CarpetsNew" expose a Carpet member whose class info and OID are
                    ' passed to the record editor instead of the row itself.
                    NortaVan.UI.BaseObjects.UIHelper.RecordEditors.ShowEditor(UiHelper.View.ActiveContentContainer, DirectCast(g.GetFocusedRow().Carpet, Carpet).ClassInfo, DirectCast(g.GetFocusedRow().Carpet, NortaVan.Data.BaseObjects.Model.IntBase).OID, AddressOf RefreshValue, AddressOf CancelChanges, False, True)
                Else
                    ' Any other grid edits the focused row object directly, with different flag
                    ' arguments from the other branches.
                    UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, g.GetFocusedRow(), AddressOf RefreshValue, AddressOf CancelChanges, False, False, True, False)
                End If

            End If
        End If
    End Sub

    Public Sub RefreshValue(ByRef Row As Object)
        ' Switches back to the "CallCenter" container before touching the grid.
        UiHelper.View.ActivateContainer(UiHelper.View.ContentContainers("CallCenter"))

        If TypeOf Row Is Carpet Then
            Dim obj As New CarpetGridWorker
            If CurrentView.Name = "Carpet" Then
            ElseIf CurrentView.Name = "NewCarpet" Then
            End If
            ' Fetches a fresh xtraInfo for the saved carpet, finds the old entry with obj.cpn, and
            ' swaps it in at the same index so the row keeps its position. The DataSource must be
            ' a List(Of xtraInfo); with no match IndexOf gives -1 and RemoveAt throws.
            obj.cpm = NortaVan.Data.PersistentObjects.dbHelper.GetXtraInfos(DirectCast(Row, Carpet).OID)
            With CType(CurrentView.GridControl.DataSource, List(Of xtraInfo))
                Dim idx As Integer = .IndexOf(.ToArray.Where(AddressOf obj.cpn).FirstOrDefault)
                .RemoveAt(idx)
                .Insert(idx, obj.cpm)
            End With
            CurrentView.RefreshData()
        ElseIf TypeOf Row Is Receipt Or TypeOf Row Is Delivery Or TypeOf Row Is Sale Or TypeOf Row Is Payment Then
            ' Saving a receipt, delivery, sale or payment changes the balance, so the whole
            ' balance list is rebuilt rather than patched.
            CurrentView.GridControl.DataSource = GetGridData(View.Balance, 0, True, Nothing)
        Else
            ' Any other object gets a late-bound Reload call.
            Row.Reload()
        End If

    End Sub

    Public Sub CancelChanges(ByRef Row As Object)
        ' Cancelling only returns to the container; the grid is left as it was.
        UiHelper.View.ActivateContainer(UiHelper.View.ContentContainers("CallCenter"))
    End Sub

    Private Sub dx_pg_Main_ButtonChecked(ByVal sender As Object, ByVal e As ButtonEventArgs) Handles dx_pg_Main.ButtonChecked
        Dim Gview As GridView = CType(_idx_Carpets.MainView, GridView)
        Dim button As WindowsUIButton = CType(e.Button, WindowsUIButton)

        ' Tag 0 clears the carpets grid filter; any other Tag filters CategoryType equal to it,
        ' e.g. Tag 2 gives [CategoryType] = 2.
        If CInt(button.Tag) = 0 Then
            Gview.ActiveFilterCriteria = Nothing
        Else
            Gview.ActiveFilterCriteria = New BinaryOperator("CategoryType", button.Tag)
        End If

        Gview = Nothing
    End Sub

    Private ReadOnly Property BulkChangesAllowed As Boolean
        Get
            Return canBulkChanges()
        End Get
    End Property

    Private ReadOnly Property PhotoFunctionAllowed As Boolean
        Get
            ' True when either photo permission check passes.
            Return canShowPhotoFunction() OrElse canShowCarpetPhotoFunction()
        End Get
    End Property

#End Region

End Class
