' Fills warehouse statistics charts from XPO queries over carpets, incomings, receipts, outgoings
' and deliveries. All queries come from properties that build an XPQuery on first use over one
' shared, lazily created unit of work, so every chart reads through the same session. On load,
' three charts get the same stacked-bar, year-axis setup, and LoadData then posts the state,
' summary and category fills to the message queue. Clicking a point on the summaries chart reruns
' the state and category fills for the year in that point's argument.
Imports System.Linq.Expressions
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model

''' <summary>
''' User control to display basic warehouse information and statistics
''' </summary>
Public Class uc_StorageState
#Region "Properties"
    Private _uow As Data.BaseObjects.oUnitOfWork
    ''' <summary>
    ''' Created on first read through dbHelper.NewUnitOfWork and kept for the control's lifetime, so
    ''' every query property below shares this single session.
    ''' </summary>
    Private ReadOnly Property uow As Data.BaseObjects.oUnitOfWork
        Get
            If Object.Equals(_uow, Nothing) Then
                _uow = dbHelper.NewUnitOfWork
            End If
            Return _uow
        End Get
    End Property

    ''' <summary>
    ''' reference to carpets
    ''' </summary>
    ''' <remarks></remarks>
    Private _Carpets As DevExpress.Xpo.XPQuery(Of Carpet)
    ''' <summary>
    ''' Like the other query properties, this builds its XPQuery over uow once and reuses it. The
    ''' query is evaluated only when it is enumerated with ToList or Count, so each chart fill runs
    ''' it again.
    ''' </summary>
    Protected Friend ReadOnly Property iCarpets As DevExpress.Xpo.XPQuery(Of Carpet)
        Get
            If Object.Equals(_Carpets, Nothing) Then _Carpets = New DevExpress.Xpo.XPQuery(Of Carpet)(uow)
            Return _Carpets
        End Get
    End Property
    ''' <summary>
    ''' reference to tasks/works
    ''' </summary>
    ''' <remarks></remarks>
    Private _Tasks As DevExpress.Xpo.XPQuery(Of Task)
    Protected Friend ReadOnly Property iTasks As DevExpress.Xpo.XPQuery(Of Task)
        Get
            If Object.Equals(_Tasks, Nothing) Then _Tasks = New DevExpress.Xpo.XPQuery(Of Task)(uow)
            Return _Tasks
        End Get
    End Property
    ''' <summary>
    ''' reference to incomings
    ''' </summary>
    ''' <remarks></remarks>
    Private _Incomings As DevExpress.Xpo.XPQuery(Of Incoming)
    Protected Friend ReadOnly Property iIncomings As DevExpress.Xpo.XPQuery(Of Incoming)
        Get
            If Object.Equals(_Incomings, Nothing) Then _Incomings = New DevExpress.Xpo.XPQuery(Of Incoming)(uow)
            Return _Incomings
        End Get
    End Property
    ''' <summary>
    ''' reference to outgoins
    ''' </summary>
    ''' <remarks></remarks>
    Private _Outgoings As DevExpress.Xpo.XPQuery(Of Outgoing)
    Protected Friend ReadOnly Property iOutgoings As DevExpress.Xpo.XPQuery(Of Outgoing)
        Get
            If Object.Equals(_Outgoings, Nothing) Then _Outgoings = New DevExpress.Xpo.XPQuery(Of Outgoing)(uow)
            Return _Outgoings
        End Get
    End Property
    ''' <summary>
    ''' reference to Receipts
    ''' </summary>
    ''' <remarks></remarks>
    Private _Receipts As DevExpress.Xpo.XPQuery(Of Receipt)
    Protected Friend ReadOnly Property iReceipts As DevExpress.Xpo.XPQuery(Of Receipt)
        Get
            If Object.Equals(_Receipts, Nothing) Then _Receipts = New DevExpress.Xpo.XPQuery(Of Receipt)(uow)
            Return _Receipts
        End Get
    End Property
    ''' <summary>
    ''' reference to Deliveries
    ''' </summary>
    ''' <remarks></remarks>
    Private _Deliveries As DevExpress.Xpo.XPQuery(Of Delivery)
    Protected Friend ReadOnly Property iDeliveries As DevExpress.Xpo.XPQuery(Of Delivery)
        Get
            If Object.Equals(_Deliveries, Nothing) Then _Deliveries = New DevExpress.Xpo.XPQuery(Of Delivery)(uow)
            Return _Deliveries
        End Get
    End Property

#End Region

    Private Sub Dx_rg_main_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Initialize summaries chart control
    ''' </summary>
    Private Sub Initialize_Summaries()
        With Me.dx_chart_Summaries.Series
            ' BeginUpdate and EndUpdate bracket the data source changes so the chart redraws once
            ' rather than after each series is assigned.
            .BeginUpdate()
            Dim idx As Integer = dbHelper.Defaults.CurrentDevice.DB_StatsFrom
            'extract invoice and Published year
            Dim Iz = (From c In iCarpets
                      Join i In iIncomings On c.OID Equals i.Carpet.OID
                      Join r In iReceipts On i.Receipt.OID Equals r.OID
                      Select r.PUBLISHED.Year, c.OID).ToList()
            ' Produces rows over the same joins with the carpet area rounded to two decimals. For
            ' example, width 2 and length 3.456 give 6.912, which becomes 6.91.
            Dim Sums = (From c In iCarpets
                        Join i In iIncomings On c.OID Equals i.Carpet.OID
                        Join r In iReceipts On i.Receipt.OID Equals r.OID
                        Select r.PUBLISHED.Year, sum = Math.Round(c.Width * c.Length, 2)).ToList()

            ' The summary function sums the sum field of rows that share an argument, so Meters
            ' shows total area per argument value.
            .Item("Meters").NumericSummaryOptions.SummaryFunction = "SUM([sum])"
            .Item("Pieces").DataSource = Iz
            .Item("Meters").DataSource = Sums
            .EndUpdate()
            dx_chart_Summaries.Refresh()
        End With
    End Sub
    ''' <summary>
    ''' states initialization
    ''' </summary>
    Private Sub InitStates(Optional ByVal Year As Integer = 0)
        Dim eOR = 0
        With Me.dx_chart_Storage.Series("Quantity").Points
            .Clear()
            ' The default Year of 0 selects the current year. A clicked chart point passes its own
            ' year instead.
            If Year = 0 Then eOR = Today.Year Else eOR = Year
            ' Writes the year into the second title, so the chart must define at least two titles.
            Me.dx_chart_Storage.Titles(1).Text = eOR
            Try
                ' Counts received carpets whose receipt was published in the selected year and
                ' whose length × width is zero. This count is shown under the secured label.
                Dim p0 = (From c In iCarpets
                          Join i In iIncomings
                              On c.OID Equals i.Carpet.OID
                          Join r In iReceipts
                              On i.Receipt.OID Equals r.OID
                          Where r.PUBLISHED.Year = eOR And c.Length * c.Width = Decimal.Zero).Count
                ' Point labels come from resource strings looked up by enum member name, so the
                ' chart text follows the resource file for the current culture.
                Dim securder As String = Core.Resources.Enumerations.CarpetStates.ResourceManager.GetString(
                              CarpetStates.secured.ToString)
                Dim stamped As String = Core.Resources.Enumerations.CarpetStates.ResourceManager.GetString(
                    CarpetStates.stamped.ToString)
                ' Counts the same joins as p0, but only carpets with a nonzero area.
                Dim p1 = (From c In iCarpets
                          Join i In iIncomings
                              On c.OID Equals i.Carpet.OID
                          Join r In iReceipts
                              On i.Receipt.OID Equals r.OID
                          Where r.PUBLISHED.Year = eOR And c.Length * c.Width <> Decimal.Zero).Count
                Dim forTested = Core.Resources.Enumerations.CarpetStates.ResourceManager.GetString(
                    CarpetStates.testing.ToString)

                ' Counts carpets on outgoings whose delivery was published in the selected year,
                ' with no area condition.
                Dim p2 = (From c In iCarpets
                          Join i In iOutgoings
                              On c.OID Equals i.Carpet.OID
                          Join r In iDeliveries
                              On i.Delivery.OID Equals r.OID
                          Where r.PUBLISHED.Year = eOR).Count
                .Add(New DevExpress.XtraCharts.SeriesPoint(securder, New Double() {p0}))
                ' The stamped value is received-with-area minus delivered. For example, p1 = 10
                ' and p2 = 4 plot 6.
                .Add(New DevExpress.XtraCharts.SeriesPoint(stamped, New Double() {p1 - p2}))
                .Add(New DevExpress.XtraCharts.SeriesPoint(forTested, New Double() {p2}))
            Catch ex As Exception
                ' Any query failure is reported in a message box. Points already cleared at the
                ' top of the With block stay empty.
                UiHelper.ShowMessageBox("Αρχικοποίηση φόρμας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Finally
            End Try
        End With
    End Sub
    ''' <summary>
    ''' categories initialization
    ''' </summary>
    Private Sub InitCategories(Optional ByVal Year As Integer = 0)
        With Me.dx_chart_Categories.Series("Quantity").Points
            .Clear()
            Try
                Dim eOR = 0
                ' Year 0 again means the current year. Here the year is matched against the
                ' carpet's Seazon, not against a receipt's published date.
                If Year = 0 Then eOR = Today.Year Else eOR = Year
                Me.dx_chart_Categories.Titles(1).Text = eOR
                ' Groups carpets that have an incoming by category description and counts them.
                ' The count covers join rows, so a carpet with two incomings adds two to its
                ' category.
                Dim result = (From c In iCarpets
                              Join i In iIncomings On c.OID Equals i.Carpet.OID
                              Where c.Seazon = eOR
                              Group c By Key = c.Categorie.DESCRIPTION Into Group
                              Select Cat = Key, cnt = Group.Count()).ToList()
                ' Adds one point per category, with the description as argument and the count as
                ' value, to the series whose points were cleared above.
                For Each x In result
                    Me.dx_chart_Categories.Series("Quantity").Points.Add(New DevExpress.XtraCharts.SeriesPoint(x.Cat, New Double() {x.cnt}))
                Next
            Catch ex As Exception

            End Try
        End With

    End Sub

#Region "UserControl Event"

    Private Sub uc_StorageState_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' These names become the value data members of each series template, matching the Pieces
        ' and Meters series that Initialize_Summaries binds.
        Dim arr = {"Pieces", "Meters"}

        With Me.dx_chart_Summaries
            ' SeriesDataMember makes the chart create one series per distinct value of that member
            ' in bound data. The X axis is fixed from 1900 to 2100 in steps of one, so year
            ' arguments fall on whole units.
            .SeriesDataMember = "Month"
            .SeriesTemplate.ArgumentDataMember = "Year"
            .SeriesTemplate.ValueDataMembers.AddRange(arr)
            .SeriesTemplate.View = New DevExpress.XtraCharts.StackedBarSeriesView()
            .Legend.Visibility = DevExpress.Utils.DefaultBoolean.False
            With CType(.Diagram, DevExpress.XtraCharts.XYDiagram).AxisX
                .MinorCount = 1
                .NumericScaleOptions.ScaleMode = DevExpress.XtraCharts.ScaleMode.Manual
                .NumericScaleOptions.MeasureUnit = DevExpress.XtraCharts.NumericMeasureUnit.Ones
                .VisualRange.Auto = False
                .VisualRange.MinValue = 1900
                .VisualRange.MaxValue = 2100
            End With
        End With
        With Me.dx_chart_Collaborators
            .SeriesDataMember = "clbr"
            .SeriesTemplate.ArgumentDataMember = "Year"
            .SeriesTemplate.ValueDataMembers.AddRange(arr)
            .SeriesTemplate.View = New DevExpress.XtraCharts.StackedBarSeriesView()
            .Legend.Visibility = DevExpress.Utils.DefaultBoolean.False
            With CType(.Diagram, DevExpress.XtraCharts.XYDiagram).AxisX
                .MinorCount = 1
                .NumericScaleOptions.ScaleMode = DevExpress.XtraCharts.ScaleMode.Manual
                .NumericScaleOptions.MeasureUnit = DevExpress.XtraCharts.NumericMeasureUnit.Ones
                .VisualRange.Auto = False
                .VisualRange.MinValue = 1900
                .VisualRange.MaxValue = 2100
            End With
        End With
        With Me.dx_chart_Keeping
            .SeriesDataMember = "Keeping"
            .SeriesTemplate.ArgumentDataMember = "Year"
            .SeriesTemplate.ValueDataMembers.AddRange(arr)
            .SeriesTemplate.View = New DevExpress.XtraCharts.StackedBarSeriesView()
            .Legend.Visibility = DevExpress.Utils.DefaultBoolean.False
            With CType(.Diagram, DevExpress.XtraCharts.XYDiagram).AxisX
                .MinorCount = 1
                .NumericScaleOptions.ScaleMode = DevExpress.XtraCharts.ScaleMode.Manual
                .NumericScaleOptions.MeasureUnit = DevExpress.XtraCharts.NumericMeasureUnit.Ones
                .VisualRange.Auto = False
                .VisualRange.MinValue = 1900
                .VisualRange.MaxValue = 2100
            End With
        End With
        ' Loading runs after the layout setup so that the bound data meets charts that are already
        ' configured.
        LoadData()


    End Sub
    Protected Friend Sub LoadData()
        ' BeginInvoke queues each fill on the control's message loop instead of running it inline.
        ' The three fills therefore run after Load returns, in the order posted, one after another
        ' on the UI thread. This requires the control's handle to exist.
        BeginInvoke(New MethodInvoker(Sub()
                                          InitStates()
                                      End Sub))
        BeginInvoke(New MethodInvoker(Sub()
                                          Initialize_Summaries()
                                      End Sub))
        BeginInvoke(New MethodInvoker(Sub()
                                          InitCategories()
                                      End Sub))
    End Sub


    Private Sub dx_chart_Summaries_MouseClick(sender As Object, e As MouseEventArgs) Handles dx_chart_Summaries.MouseClick
        Dim ScreenMousePosition As Point = sender.PointToClient(e.Location)
        ' sender is late bound, so CalcHitInfo and PointToClient resolve at run time on the chart
        ' that raised the click. e.Location is already in the chart's client coordinates.
        Dim hi As DevExpress.XtraCharts.ChartHitInfo = sender.CalcHitInfo(e.Location)
        If hi.HitTest = 7 AndAlso Not Object.Equals(hi.SeriesPoint, Nothing) Then
            ' The point's argument, which is the year on the summaries chart, is converted
            ' implicitly to Integer and used as the year filter for both charts.
            InitStates(hi.SeriesPoint.Argument)
            InitCategories(hi.SeriesPoint.Argument)
        End If
    End Sub
#End Region

End Class
