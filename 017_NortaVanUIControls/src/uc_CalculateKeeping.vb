' A user control that plots daily receipt counts and adds a fixed charge to the carpets of
' customers with receipts in a chosen date range. On load, a date-time range control is filled
' with receipt counts since the end of the previous year. When the button is clicked, each
' distinct accepter of the receipts in the selected range is processed in turn. That customer's
' current-year carpets in the NotSet to AcceptedFromCustomer states are collected. Each one that
' lacks the fixed-charge task gets one, and the price is split by the number of carpets. Queries,
' the charge service, new tasks and commits all go through one lazily created unit of work.
Imports DevExpress.Xpo
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.BaseObjects.Model
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonPanel

Public Class uc_CalculateKeeping

    ''' <summary>
    ''' Created on first access and then reused, so objects fetched by key, new tasks and the commit
    ''' all share the same session.
    ''' </summary>
    Private _uow As Data.BaseObjects.oUnitOfWork = Nothing
    Private ReadOnly Property uow As Data.BaseObjects.oUnitOfWork
        Get
            If Object.Equals(_uow, Nothing) Then
                _uow = Data.Controler.dbHelper.NewUnitOfWork
            End If
            Return _uow
        End Get
    End Property
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The Argument, Value and Series member names must match the anonymous properties projected in
    ''' CreateChartData. Any failure during setup is shown in a message box instead of being thrown
    ''' out of Load.
    ''' </summary>
    Private Sub uc_CalculateKeeping_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            DateTimeChartRangeControlClient1.DataProvider.ArgumentDataMember = "Argument"
            DateTimeChartRangeControlClient1.DataProvider.ValueDataMember = "Value"
            DateTimeChartRangeControlClient1.DataProvider.SeriesDataMember = "Series"
            Dim view As DevExpress.XtraEditors.LineChartRangeControlClientView = New LineChartRangeControlClientView()
            DateTimeChartRangeControlClient1.DataProvider.TemplateView = view
            view.Color = Color.Green
            view.ShowMarkers = False
            view.MarkerSize = 5
            view.MarkerColor = Color.Red
            DateTimeChartRangeControlClient1.GridOptions.LabelFormat = "MMMM"
            DateTimeChartRangeControlClient1.GridOptions.GridAlignment = DevExpress.XtraEditors.RangeControlDateTimeGridAlignment.Day
            DateTimeChartRangeControlClient1.GridOptions.GridSpacing = 30
            DateTimeChartRangeControlClient1.GridOptions.SnapSpacing = 1
            DateTimeChartRangeControlClient1.GridOptions.SnapAlignment = DevExpress.XtraEditors.RangeControlDateTimeGridAlignment.Day

            DateTimeChartRangeControlClient1.DataProvider.DataSource = CreateChartData()
        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρτωση ημερομηνιών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' fromDate becomes midnight at the start of 31 December of the previous year. Receipts are
    ''' grouped by their exact PUBLISHED value, so each distinct timestamp gives one point. Series
    ''' is always 0, so the chart draws a single line.
    ''' </summary>
    Private Function CreateChartData()

        Dim fromDate As DateTime = DateTime.Now
        Dim jan1 As DateTime = New DateTime(fromDate.Year, 1, 1)
        fromDate = jan1.AddDays(-1)
        Dim xq As New XPQuery(Of Model.Receipt)(uow)
        Dim source = (From rs In xq Where rs.PUBLISHED > fromDate Group rs By Argument = rs.PUBLISHED Into Group Order By Argument Select Argument, Value = Group.Count, Series = 0).ToList
        Return source

    End Function

    Public Sub UpdateData()

    End Sub

    ''' <summary>
    ''' The handler ignores ranges whose ends are still Date.MinValue. One second is taken off the
    ''' maximum so that the label shows the last day included in the range. For example, a maximum
    ''' of 1 March 00:00 is shown as 28 or 29 February.
    ''' </summary>
    Private Sub RangeControl1_RangeChanged(sender As Object, range As DevExpress.XtraEditors.RangeControlRangeEventArgs) Handles RangeControl1.RangeChanged
        If Not Object.Equals(range.Range.Maximum, Date.MinValue) AndAlso Not Object.Equals(range.Range.Minimum, Date.MinValue) Then
            Me.SimpleLabelItem2.Text = String.Format("Από : {0:dd MMMM yyyy} - Εως : {1:dd MMMM yyyy}", range.Range.Minimum, CType(range.Range.Maximum, Date).AddSeconds(-1))
        End If
    End Sub
    ''' <summary>
    ''' The query is created against the shared unit of work on first access and cached after that.
    ''' </summary>
    Private _Incomings As XPQuery(Of Model.Incoming) = Nothing
    Protected Friend ReadOnly Property iIncomings As XPQuery(Of Model.Incoming)
        Get
            If Object.Equals(_Incomings, Nothing) Then
                _Incomings = New XPQuery(Of Model.Incoming)(uow)
            End If
            Return _Incomings
        End Get
    End Property
    Private _Receipts As XPQuery(Of Model.Receipt) = Nothing
    Protected Friend ReadOnly Property iReceipts As XPQuery(Of Model.Receipt)
        Get
            If Object.Equals(_Receipts, Nothing) Then
                _Receipts = New XPQuery(Of Model.Receipt)(uow)
            End If
            Return _Receipts
        End Get
    End Property
    ''' <summary>
    ''' The progress bar is reset and the UI is given a chance to repaint before the long loop
    ''' starts.
    ''' </summary>
    Private Sub dx_sbtn_Do_Click(sender As Object, e As EventArgs) Handles dx_sbtn_Do.Click
        Me.dx_pbc_Main.EditValue = 0
        Me.dx_pbc_Main.Refresh()
        Application.DoEvents()

        Dim q As New XPQuery(Of Model.Receipt)(uow)
        ' Both range ends are exclusive. Accepters with an empty OID are dropped, and Distinct
        ' leaves each customer only once.
        Dim lq = (From r In q Where r.PUBLISHED > CDate(Me.RangeControl1.SelectedRange.Minimum) AndAlso r.PUBLISHED < CDate(Me.RangeControl1.SelectedRange.Maximum) AndAlso Not r.ACCEPTER.OID = Guid.Empty Select r.ACCEPTER).Distinct.ToList
        Dim TypeOfCalculation = Me.WindowsUIButtonPanel.Buttons.Where(Function(b) b.IsChecked.GetValueOrDefault()).Select(Function(b) DirectCast(b, WindowsUIButton).Tag).FirstOrDefault
        For Each crs In lq
            ' The current year is passed, so FilterCarpets takes its final branch. That branch
            ' keeps carpets whose state lies between NotSet and AcceptedFromCustomer inclusive.
            Dim Helpers As List(Of Data.Controler.xtraInfo) = FilterCarpets(crs, DateTime.Today.Year, Core.General.CarpetStates.NotSet, Core.General.CarpetStates.AcceptedFromCustomer)
            Dim chs As List(Of Data.Controler.CarpetHelper) = Nothing
            If Helpers.Count > 0 Then
                CalculateKeeping(Helpers)
            End If
            ' This is the percentage of customers done so far. For example, for the 3rd of 8
            ' customers, 3/8*100 = 37.5, and CInt rounds that to even, giving 38. The bar is
            ' repainted only when the whole percentage changes.
            Dim i = CInt(((lq.IndexOf(crs) + 1) / lq.Count) * 100)
            If Not CInt(dx_pbc_Main.EditValue) = i Then
                dx_pbc_Main.EditValue = i
                dx_pbc_Main.Refresh()
                Application.DoEvents()
            End If
        Next

    End Sub

    Private _XtraChargeService As Model.Service = Nothing
    ''' <summary>
    ''' The service is looked up by its fixed key. If it is not there, it is created disabled, saved
    ''' and cached, so later calls return the same instance.
    ''' </summary>
    Private ReadOnly Property XtraChargeService As Model.Service
        Get
            If Object.Equals(_XtraChargeService, Nothing) Then
                _XtraChargeService = CType(uow.GetObjectByKey(GetType(Model.Service), New Guid("99999999-9999-9999-9999-999999999999")), Model.Service)
                If Object.Equals(_XtraChargeService, Nothing) Then
                    _XtraChargeService = New Model.Service(uow)
                    With _XtraChargeService
                        .OID = New Guid("99999999-9999-9999-9999-999999999999")
                        .Counter = 999
                        .Counter = 999
                        .DESCRIPTION = "ΦΥΛΑΞΗ - ΣΤΑΘΕΡΟ ΠΟΣΟ"
                        .Shortcut = "ΦΣΠ"
                        .ENABLED = False
                        .ServiceType = Core.General.ServiceTypes.XtraCharges
                        .FreeOfCharge = False
                        .RequiresQuantity = False
                        .ShowInLine = False
                        .TaxScale = Core.General.TaxScales.Charges_Z_23_PostProcessing
                        .Save()
                    End With
                End If
            End If
            Return _XtraChargeService
        End Get
    End Property

    ''' <summary>
    ''' The price is 6/1.24 for a single carpet. For several carpets it is 12/1.24 split evenly,
    ''' rounded to two decimals. For example, 1 carpet gives 4.84, and 3 carpets give 12/1.24/3 =
    ''' 3.2258, which rounds to 3.23. A count of 0 would leave the price at 0, but the caller only
    ''' calls with at least one carpet.
    ''' </summary>
    Private Function CalculateKeeping(ByVal Helpers As List(Of Data.Controler.xtraInfo)) As Boolean
        Dim bRes As Boolean = False
        Dim Price = 0.0@
        Select Case Helpers.Count
            Case 1 : Price = Math.Round(6 / 1.24, 2)
            Case Is > 1 : Price = Math.Round(12 / 1.24 / Helpers.Count, 2)
        End Select
        Try
            For Each h In Helpers
                Dim aCarpet = uow.GetObjectByKey(Of Model.Carpet)(h.OID)
                ' A carpet that already holds a task for the fixed-charge service is skipped.
                ' Running again therefore adds no duplicates and does not change existing prices.
                Dim aTask = (From nt In aCarpet.CarpetDetails Where nt.Service.OID.ToString = "99999999-9999-9999-9999-999999999999" Select nt).FirstOrDefault
                If Object.Equals(aTask, Nothing) Then
                    aTask = New Model.Task(uow)
                    With aTask
                        .Carpet = aCarpet
                        ' The service is re-fetched through this unit of work by class info and
                        ' key, so the task refers to an object in the same session.
                        .Service = CType(uow.GetObjectByKey(XtraChargeService.ClassInfo, XtraChargeService.OID), Model.Service)
                        .Quantity = 1
                        .Unit = Core.General.Units.CarpetCharge
                        .Price = Price
                        .UpdatedFrom = Core.General.UpdatedFrom.System
                    End With
                End If
            Next

            ' One commit covers all of this customer's carpets. If any step throws, every pending
            ' change in the shared unit of work is dropped.
            uow.CommitChanges()

        Catch ex As Exception
            uow.DropChanges()
        End Try
        Return bRes
    End Function

    ''' <summary>
    ''' The Year value chooses the mode. With -1, earlier seasons are returned with state up to
    ''' AcceptedFromCustomer, and FromState and ToState are ignored. With -2 or 0, that value is
    ''' passed on to GetXtraInfos and the results are filtered by the state range. Any other year
    ''' uses the overload that takes the customer's own session. Results are ordered by season
    ''' descending, then by code. A null customer returns Nothing.
    ''' </summary>
    Public Function FilterCarpets(ByVal Customer As Model.Customer, ByVal Year As Short, ByVal FromState As Core.General.CarpetStates, ByVal ToState As Core.General.CarpetStates) As List(Of Data.Controler.xtraInfo)
        Dim retValue As Object = Nothing
        If Object.Equals(Customer, Nothing) Then Return Nothing
        If Year = -1 Then 'τα έτη πριν την τρέχουσα
            Dim lq = Data.Controler.dbHelper.GetXtraInfos(NortaVan.Data.PersistentObjects.dbHelper.xtraInfosType.Customer, Customer.OID.ToString, DateTime.Today.Year, True)
            retValue = (From xx In lq Where xx.Seazon < DateTime.Today.Year AndAlso xx.State <= Core.General.CarpetStates.AcceptedFromCustomer Select xx Order By xx.Seazon Descending, xx.Code).ToList
        ElseIf Year = -2 Then ' Ολα
            Dim lq = Data.Controler.dbHelper.GetXtraInfos(NortaVan.Data.PersistentObjects.dbHelper.xtraInfosType.Customer, Customer.OID.ToString, Year, True)
            retValue = (From xx In lq Where xx.State >= FromState AndAlso xx.State <= ToState Select xx Order By xx.Seazon Descending, xx.Code).ToList
        ElseIf Year = 0 Then 'Νέοι
            Dim lq = Data.Controler.dbHelper.GetXtraInfos(NortaVan.Data.PersistentObjects.dbHelper.xtraInfosType.Customer, Customer.OID.ToString, Year, True)
            retValue = (From xx In lq Where xx.State >= FromState AndAlso xx.State <= ToState Select xx Order By xx.Seazon Descending, xx.Code).ToList
        Else
            Dim lq = Data.Controler.dbHelper.GetXtraInfos(Customer.Session, NortaVan.Data.PersistentObjects.dbHelper.xtraInfosType.Customer, Customer.OID.ToString, Year, True)
            retValue = (From xx In lq Where xx.State >= FromState AndAlso xx.State <= ToState Select xx Order By xx.Seazon Descending, xx.Code).ToList
        End If
        Return retValue
    End Function
End Class
