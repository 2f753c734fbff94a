' Backs a bulk-print screen that lists the AppDocs rows for one day in a grid. Assign with a date
' sets Day and loads Data through the lazily created uow, using the Criteria and Sort properties.
' It then binds the grid and calls Initialize. Filter editors raise onFilterChanged, whose handler
' reassigns Data.Criteria. Criteria reads Day and the Printed toggle of the active pg_BulkPrint
' page. The date overload of Assign must run before Initialize or any filter event, because both
' of those read Me.Data.
Imports System.Drawing.Printing
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class uc_BulkPrint
    Inherits BaseObjects.oXtraUserControl

    ''' <summary>
    ''' Stored in the grid view's Tag by the constructor.
    ''' </summary>
    Private MainPath As String = "BulkPrint\Invoices.xml"

    Private PrintDocumentMsgTitle As Object = "Εκτύπωση παραστατικού"
    Private SendDocumentMsgTitle As Object = "Ψηφιακή υπογραφή παραστατικού"
    Private AttachmentMsgTitle As String = "Εκτύπωση συνοδευτικής κατάστασης"
    Private LabelsMsgTitle As Object = "Εκτύπωση ετικετών παραστατικού"

    Private Sub dx_sb_print_Click(sender As Object, e As EventArgs)
        For Each rowHandle As Integer In dx_views_main.GetSelectedRows
        Next
    End Sub

    Public Sub New()
        InitializeComponent()
        ' The Tag is set before the grid helper is called, so the path is already on the view when
        ' that call runs.
        dx_views_main.Tag = MainPath
        NortaVan.Utils.DevX.Grid.Initialize(dx_views_main, "BulkPrint")
    End Sub

    Private Sub uc_BulkPrint_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The lookup editors get their own new unit of work here, separate from the uow property
        ' that backs Data and TotalDocs.
        Dim uow As NortaVan.Data.BaseObjects.oUnitOfWork = dbHelper.NewUnitOfWork
        dx_gle_PaymentMethod.Properties.DataSource = New XPCollection(Of PaymentMethod)(uow)
        dx_gle_ShippingMethod.Properties.DataSource = New XPCollection(Of ShippingMethod)(uow)
        dx_gle_ShippingPurpose.Properties.DataSource = New XPCollection(Of ShippingPurpose)(uow)
        dx_gle_Terminal.Properties.DataSource = New XPCollection(Of POS)(uow)
    End Sub

    Public Sub Assign(ByVal data As XPCollection, ByVal Route As Route)
        Me.Route = Route
    End Sub

    Public Sub Assign(ByVal Day As Date, ByVal UseFilter As Boolean)
        ' Day is assigned first because Criteria reads it while the collection is being built.
        Me.Day = Day
        Me.Data = New XPCollection(Of AppDocs)(uow, Me.Criteria, Me.Sort)
        Me.dx_GridControl.DataSource = Me.Data
        ' Runs after Data is bound, since Initialize takes the earliest shipment start time from
        ' Data.
        Me.Initialize()
        Me.AttachEvents()
    End Sub

    Private ReadOnly Property uow As NortaVan.Data.BaseObjects.oUnitOfWork
        Get
            ' Created on first access and reused afterwards, so Data and TotalDocs query the same
            ' session.
            If _uow Is Nothing Then _uow = dbHelper.NewUnitOfWork
            Return _uow
        End Get
    End Property

    Sub DettachEvents()
    End Sub
    Sub AttachEvents()
    End Sub
    Public Sub Initialize()
        With dx_lke_Printer
            ' The terminal-default entry comes first, followed by the installed printer names.
            ' Union drops duplicates, so a printer with exactly that entry's name would appear
            ' once. ItemIndex 0 selects the default entry.
            .Properties.DataSource = (New String() {"Προεπιλογή τερματικού"}.Union(PrinterSettings.InstalledPrinters.Cast(Of String).AsEnumerable()))
            .Properties.ShowHeader = False
            .ItemIndex = 0
        End With


        With dx_de_ShipmentStartTime
            ' Minimum ShipmentStartTime across the rows currently loaded in Data.
            .EditValue = Me.Data.Min(Function(d) d.Document.ShipmentStartTime)
        End With

        ' The print button is enabled only if grid rows are already selected at this point.
        dx_sb_print.Enabled = dx_views_main.GetSelectedRows.Count > 0

    End Sub

    Private ReadOnly Property TotalDocs As Integer
        Get
            ' Counts the document links of non-canceled appointments dated Day whose documents
            ' were published on Day and are not printed. The Order By clause does not change the
            ' count.
            Return (From d In uow.Query(Of Appointment)
                    From s In d.Documents
                    Where (d.DoDate = Me.Day AndAlso d.Canceled = False) AndAlso (s.Document.PUBLISHED = Me.Day AndAlso s.Document.PRINTED = False)
                    Order By s.Appointment.Route Ascending, s.Appointment.Sort Ascending).Count
        End Get
    End Property

    Protected Friend Function GetRowsForPrint() As List(Of AppDocs)
        Dim ls As New List(Of AppDocs)
        ' Filters the already loaded collection in memory and does not query the database again.
        ls = Me.Data.Where(Function(x) x.Document.PRINTED = False).ToList
        Return ls
    End Function

    Protected Friend Function GetPrintedCount() As Integer
        Return 0
    End Function
    Protected Friend Function GetNotPrintedCount() As Integer
        Return 0
    End Function

    Function GetNextNumFromTables() As Integer
        ' Stays -1 unless the Try block assigns a number, so -1 is what a caller gets in that
        ' case.
        Dim currentNumber As Integer = -1
        Try
        Catch ex As Exception
            UiHelper.ShowMessageBox("Αναζήτηση αριθμού", ex.Message)
        End Try
        Return currentNumber
    End Function

    Function GetNextNumFromInvoices() As Integer
        Dim nextNumber As Integer = 0
        Return nextNumber
    End Function

    Protected Friend Function IsPrinterValid() As Boolean
        ' The selected lookup text is passed as is, including the terminal-default entry.
        Return UiHelper.DeviceSettings.IsPrinterValid(CStr(dx_lke_Printer.EditValue))
    End Function

    Private Sub dx_cbe_Printer_EditValueChanged(sender As Object, e As EventArgs) Handles dx_lke_Printer.EditValueChanged
    End Sub

    Protected Friend Sub CheckControls()
    End Sub

    Private Sub dx_gle_Branch_EditValueChanged(sender As Object, e As EventArgs)
        RaiseEvent onFilterChanged(sender)
    End Sub

    Private Sub dx_lke_Truck_EditValueChanged(sender As Object, e As EventArgs)
        RaiseEvent onFilterChanged(sender)
    End Sub

    Private Sub dx_ccbe_Type_ItemCheck(sender As Object, e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs)
    End Sub

    Private Sub dx_ccbe_Type_EditValueChanged(sender As Object, e As EventArgs)
        RaiseEvent onFilterChanged(sender)
    End Sub

    Private Sub dx_lce_info_EditValueChanged(sender As Object, e As EventArgs)
        RaiseEvent onFilterChanged(sender)
    End Sub

    Private Sub dx_lke_Serie_EditValueChanged(sender As Object, e As EventArgs)
    End Sub

    Public Sub uc_BulkPrint_onFilterChanged(sender As BaseEdit) Handles Me.onFilterChanged
        AttachEvents()
        ' Assigning a new criteria makes the collection use the current Day and Printed state.
        Me.Data.Criteria = Me.Criteria
        DettachEvents()
    End Sub

    Private Sub dx_chkb_Criteria_CheckedChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub dx_chkb_Criteria_Click(sender As Object, e As EventArgs)
        DettachEvents()
        AttachEvents()
        RaiseEvent onFilterChanged(sender)
    End Sub

    Private ReadOnly Property Printed As Boolean
        Get
            ' Printed is True only when the active content container is a pg_BulkPrint whose
            ' ShowHide button is checked. Any other container gives False.
            If TypeOf UiHelper.View.ActiveContentContainer Is pg_BulkPrint Then
                Return CType(CType(UiHelper.View.ActiveContentContainer, pg_BulkPrint).ShowHide, DevExpress.XtraEditors.ButtonPanel.BaseButton).Checked
            End If
            Return False
        End Get
    End Property

    Private ReadOnly Property Criteria As CriteriaOperator
        Get
            Dim printedValue As Boolean = True
            Dim retValue As CriteriaOperator = Nothing
            ' Both branches OR two alternatives for non-canceled appointments: DoDate equals Day,
            ' or the document's ShipmentStartTime equals Day. When Printed is False, each
            ' alternative also requires Document.PRINTED = False. For example, a printed document
            ' on an appointment dated Day is excluded when Printed is False and included when
            ' Printed is True.
            Select Case Me.Printed
                Case False
                    retValue = GroupOperator.Combine(GroupOperatorType.Or, CriteriaOperator.And({New BinaryOperator("Appointment.Canceled", False), New BinaryOperator("Appointment.DoDate", Day), New BinaryOperator("Document.PRINTED", False)}), CriteriaOperator.And({New BinaryOperator("Appointment.Canceled", False), New BinaryOperator("Document.ShipmentStartTime", Day), New BinaryOperator("Document.PRINTED", False)}))
                ' printedValue is True, so this case handles Printed = True.
                Case printedValue
                    retValue = GroupOperator.Combine(GroupOperatorType.Or, CriteriaOperator.And(New BinaryOperator("Appointment.Canceled", False), New BinaryOperator("Appointment.DoDate", Day)), CriteriaOperator.And(New BinaryOperator("Appointment.Canceled", False), New BinaryOperator("Document.ShipmentStartTime", Day)))
            End Select
            Return retValue
        End Get
    End Property

    Private ReadOnly Property Sort As SortProperty()
        Get
            ' Rows are sorted by route code, then by the appointment's Sort value within each
            ' route.
            Return New SortProperty() {New SortProperty("Appointment.Route.CODE", DevExpress.Xpo.DB.SortingDirection.Ascending), New SortProperty("Appointment.Sort", DevExpress.Xpo.DB.SortingDirection.Ascending)}
        End Get
    End Property

    Private Sub filteringUIContext_QueryLookupData(sender As Object, e As DevExpress.Utils.Filtering.QueryLookupDataEventArgs)
        If e.PropertyPath = "Truck" Then
            Dim ld As DevExpress.Utils.Filtering.LookupData = e.Result
            ' For the Truck filter, the lookup values are the trucks of the routes behind the rows
            ' loaded in Data, one per row.
            ld.DataSource = Me.Data.Select(Function(x) x.Appointment.Route.Truck)
        End If
    End Sub

    Private Sub dx_views_main_ColumnFilterChanged(sender As Object, e As EventArgs) Handles dx_views_main.ColumnFilterChanged

    End Sub

End Class
