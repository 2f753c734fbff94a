' Shows a stacked bar chart counting receipt incomings per year and month, and a map that lays a
' customer-location heatmap over OpenStreetMap tiles. On Load the chart template is set up, the
' query is posted through BeginInvoke so it runs after Load returns, and the tile layer, heatmap
' layer and legend are added to the map. Clicking a bar refills the heatmap with the accepters of
' receipts from that bar's year, while clicking the legend shows every located customer. All
' queries share one lazily created unit of work, and every map object is built on first access and
' then reused.
Imports DevExpress.Map
Imports DevExpress.Xpo
Imports DevExpress.XtraCharts
Imports DevExpress.XtraMap
Imports NortaVan.Data.BaseObjects

Public Class uc_CustomersState
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    ''' <summary>
    ''' Created on first read and kept for the life of the control, so InitSums and InitMap query
    ''' through the same session.
    ''' </summary>
    Dim _uow As oUnitOfWork
    Private ReadOnly Property uow As oUnitOfWork
        Get
            If Equals(_uow, Nothing) Then _uow = Data.Controler.dbHelper.NewUnitOfWork
            Return _uow
        End Get
    End Property

    Dim WithEvents _ImageTilesLayer As ImageLayer
    ReadOnly Property ImageTilesLayer As ImageLayer
        Get
            ' ReloadProvider writes to _ImageTilesLayer, so the field must be assigned before that
            ' call; calling ReloadProvider before this property has run would find the field still
            ' Nothing.
            If _ImageTilesLayer Is Nothing Then
                _ImageTilesLayer = New ImageLayer With {.EnableAntialiasing = True}
                ReloadProvider()
            End If
            Return _ImageTilesLayer
        End Get
    End Property

    ''' <summary>
    ''' Each call builds a fresh basic provider, switches its tile template from https to http, and
    ''' hooks the request handler so every tile download carries the headers set below.
    ''' </summary>
    Sub ReloadProvider()
        Dim p = New OpenStreetMapDataProvider() With {.Kind = OpenStreetMapKind.Basic}
        p.TileUriTemplate = p.TileUriTemplate.Replace("https://", "http://")
        AddHandler p.WebRequest, AddressOf OpenStreetMapDataProvider_WebRequest
        _ImageTilesLayer.DataProvider = p
    End Sub

    ''' <summary>
    ''' Raised by the provider for each tile request; it sets a fixed referer and user agent on the
    ''' outgoing request.
    ''' </summary>
    Private Sub OpenStreetMapDataProvider_WebRequest(ByVal sender As Object, ByVal e As MapWebRequestEventArgs)
        e.Referer = "https://www.openstreetmap.de/"
        e.UserAgent = "gr.lorlator"
    End Sub

    ''' <summary>
    ''' Each query property below is built over the shared unit of work on first read and reused
    ''' afterwards; within this class only iReceipts and iIncomings are read.
    ''' </summary>
    Dim _Carpets As XPQuery(Of Data.PersistentObjects.Model.Carpet)
    Protected Friend ReadOnly Property iCarpets As XPQuery(Of Data.PersistentObjects.Model.Carpet)
        Get
            If Equals(_Carpets, Nothing) Then _Carpets = New XPQuery(Of Data.PersistentObjects.Model.Carpet)(uow)
            Return _Carpets
        End Get
    End Property

    Dim _Incomings As XPQuery(Of Data.PersistentObjects.Model.Incoming)
    Protected Friend ReadOnly Property iIncomings As XPQuery(Of Data.PersistentObjects.Model.Incoming)
        Get
            If Equals(_Incomings, Nothing) Then _Incomings = New XPQuery(Of Data.PersistentObjects.Model.Incoming)(uow)
            Return _Incomings
        End Get
    End Property

    Dim _Outgoings As XPQuery(Of Data.PersistentObjects.Model.Outgoing)
    Protected Friend ReadOnly Property iOutgoings As XPQuery(Of Data.PersistentObjects.Model.Outgoing)
        Get
            If Equals(_Outgoings, Nothing) Then _Outgoings = New XPQuery(Of Data.PersistentObjects.Model.Outgoing)(uow)
            Return _Outgoings
        End Get
    End Property

    Dim _Receipts As XPQuery(Of Data.PersistentObjects.Model.Receipt)
    Protected Friend ReadOnly Property iReceipts As XPQuery(Of Data.PersistentObjects.Model.Receipt)
        Get
            If Equals(_Receipts, Nothing) Then _Receipts = New XPQuery(Of Data.PersistentObjects.Model.Receipt)(uow)
            Return _Receipts
        End Get
    End Property

    Dim _Deliveries As XPQuery(Of Data.PersistentObjects.Model.Delivery)
    Protected Friend ReadOnly Property iDeliveries As XPQuery(Of Data.PersistentObjects.Model.Delivery)
        Get
            If Equals(_Deliveries, Nothing) Then _Deliveries = New XPQuery(Of Data.PersistentObjects.Model.Delivery)(uow)
            Return _Deliveries
        End Get
    End Property

    Dim _Tasks As XPQuery(Of Data.PersistentObjects.Model.Task)
    Protected Friend ReadOnly Property iTasks As XPQuery(Of Data.PersistentObjects.Model.Task)
        Get
            If Equals(_Tasks, Nothing) Then _Tasks = New XPQuery(Of Data.PersistentObjects.Model.Task)(uow)
            Return _Tasks
        End Get
    End Property

    Dim _Services As XPQuery(Of Data.PersistentObjects.Model.Service)
    Protected Friend ReadOnly Property iServices As XPQuery(Of Data.PersistentObjects.Model.Service)
        Get
            If Equals(_Services, Nothing) Then _Services = New XPQuery(Of Data.PersistentObjects.Model.Service)(uow)
            Return _Services
        End Get
    End Property

    Protected Sub InitSums()
        ' The join yields one row per incoming, so Items counts incomings rather than distinct
        ' receipts. For example, two receipts in March 2020 with three and one incomings give
        ' Items = 4. m keeps the month number for sorting, and Month holds the current-culture
        ' month name.
        Dim AISplit = (From r In iReceipts Join i In iIncomings On r.OID Equals i.Receipt.OID
                       Where r.PUBLISHED.Year > 0 AndAlso r.PUBLISHED.Month > 0 AndAlso r.Incomings.Count > 0
                       Group r By Year = r.PUBLISHED.Year, Month = r.PUBLISHED.Month Into Group
                       Select Year, m = Month, Month = Globalization.DateTimeFormatInfo.CurrentInfo.GetMonthName(Month), Items = Group.Count).ToList

        ' Sorting by month number first makes the month names, which become the series, appear in
        ' calendar order.
        Dim zxx = (From z In AISplit Order By z.m, z.Year).ToList
        dx_chart_Summaries.DataSource = zxx
        ' Prints each year's bar total, the sum of its month segments, with no decimals.
        With CType(dx_chart_Summaries.Diagram, DevExpress.XtraCharts.XYDiagram)
            With .DefaultPane.StackedBarTotalLabel
                .Visible = True
                .ShowConnector = True
                .TextPattern = "{TV:F0}"
                .EnableAntialiasing = DevExpress.Utils.DefaultBoolean.True
            End With
        End With
    End Sub

    ''' <summary>
    ''' One series per month name, the year as a numeric argument and Items as the value, stacked so
    ''' each year's bar shows its monthly split.
    ''' </summary>
    Private Sub uc_CustomersState_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim vall() = {"Items"}
        With dx_chart_Summaries
            .SeriesDataMember = "Month"
            With .SeriesTemplate
                .ArgumentDataMember = "Year"
                .ArgumentScaleType = DevExpress.XtraCharts.ScaleType.Numerical
                .ValueDataMembers.AddRange(vall)
                .View = New StackedBarSeriesView()
            End With
            .Legend.Visibility = DevExpress.Utils.DefaultBoolean.False

            ' A fixed range of 1900 to 2100 with a measure unit of one keeps each year at its own
            ' whole-number position.
            With CType(.Diagram, DevExpress.XtraCharts.XYDiagram).AxisX
                .MinorCount = 1
                With .NumericScaleOptions
                    .ScaleMode = ScaleMode.Manual
                    .MeasureUnit = DevExpress.XtraCharts.NumericMeasureUnit.Ones
                End With
                With .VisualRange
                    .Auto = False
                    .MinValue = 1900
                    .MaxValue = 2100
                End With
            End With
        End With
        ' InitSums is queued rather than called, so the control finishes loading before the
        ' database query runs.
        LoadData()

        ' Reading ImageTilesLayer here creates it and its tile provider. The heatmap is added
        ' second so it draws above the tiles.
        MapControl.Layers.Add(ImageTilesLayer)
        MapControl.Layers.Add(HeatmapLayer)
        MapControl.Legends.Add(legent)
    End Sub

    Protected Friend Sub LoadData()
        BeginInvoke(New MethodInvoker(AddressOf InitSums))
    End Sub

    ''' <summary>
    ''' A click on a bar passes that point's argument, the year, to InitMap. A click on the legend
    ''' calls it with the default 0, meaning all customers. Clicks anywhere else are ignored.
    ''' </summary>
    Private Sub dx_chart_Summaries_MouseClick(sender As Object, e As MouseEventArgs) Handles dx_chart_Summaries.MouseClick
        Dim pp As Point = sender.PointToClient(e.Location)
        Dim hi As ChartHitInfo = sender.CalcHitInfo(e.Location)
        Select Case hi.HitTest
            Case ChartHitTest.Series
                If Not hi.SeriesPoint Is Nothing Then
                    InitMap(hi.SeriesPoint.Argument)
                End If
            Case ChartHitTest.Legend
                InitMap()
        End Select
    End Sub

    ''' <summary>
    ''' The heatmap reads DotLon as X and DotLat as Y from each row. InitMap's Select clauses
    ''' produce exactly these property names, so renaming them would stop the points from mapping.
    ''' </summary>
    Dim _adapter As HeatmapDataSourceAdapter
    Private ReadOnly Property Adapter As HeatmapDataSourceAdapter
        Get
            If Equals(_adapter, Nothing) Then
                _adapter = New HeatmapDataSourceAdapter()
                _adapter.Mappings.XCoordinate = "DotLon"
                _adapter.Mappings.YCoordinate = "DotLat"
            End If
            Return _adapter
        End Get
    End Property

    ''' <summary>
    ''' The density algorithm turns each adapter point into a blob of radius 5. No colorizer is set
    ''' here, so OnLegendItemCreating uses its fallback index unless one is assigned elsewhere.
    ''' </summary>
    Dim _provider As HeatmapProvider
    Private ReadOnly Property Provider As HeatmapProvider
        Get
            If Equals(_provider, Nothing) Then
                _provider = New HeatmapProvider()
                _provider.PointSource = Adapter
                _provider.Algorithm = New HeatmapDensityBasedAlgorithm With {.PointRadius = 5}
            End If
            Return _provider
        End Get
    End Property

    ''' <summary>
    ''' Half transparent, so the tiles stay visible beneath the heat colors.
    ''' </summary>
    Dim _heatmapLayer As ImageLayer
    Private ReadOnly Property HeatmapLayer As ImageLayer
        Get
            If Equals(_heatmapLayer, Nothing) Then
                _heatmapLayer = New ImageLayer()
                _heatmapLayer.DataProvider = Provider
                _heatmapLayer.Transparency = 50
            End If
            Return _heatmapLayer
        End Get
    End Property

    ''' <summary>
    ''' Four range stops pair with four colors, from a faint green through yellow to two reds, and
    ''' ApproximateColors blends values that fall between stops.
    ''' </summary>
    Dim _Hotcolorizer As ChoroplethColorizer
    Private ReadOnly Property HotColorizer As ChoroplethColorizer
        Get
            If Equals(_Hotcolorizer, Nothing) Then
                _Hotcolorizer = New ChoroplethColorizer()
                With _Hotcolorizer
                    .RangeStops.AddRange({0.1, 0.2, 0.7, 1})
                    .ColorItems.Add(New ColorizerColorItem(Color.FromArgb(50, 128, 255, 0)))
                    .ColorItems.Add(New ColorizerColorItem(Color.FromArgb(255, 255, 255, 0)))
                    .ColorItems.Add(New ColorizerColorItem(Color.FromArgb(255, 234, 72, 58)))
                    .ColorItems.Add(New ColorizerColorItem(Color.FromArgb(255, 162, 36, 25)))
                    .ApproximateColors = True
                End With
            End If
            Return _Hotcolorizer
        End Get
    End Property

    ''' <summary>
    ''' Bound to the heatmap layer with a gradient scale, so its items follow that layer's colors.
    ''' </summary>
    Dim _legend As ColorScaleLegend
    Private ReadOnly Property legent As ColorScaleLegend
        Get
            If Equals(_legend, Nothing) Then
                _legend = New ColorScaleLegend()
                With _legend
                    .Header = "Πελατολόγιο"
                    .EnableGradientScale = True
                    .Layer = HeatmapLayer
                    .HeaderStyle.Font = New Font("Tahoma", 11)
                End With
            End If
            Return _legend
        End Get
    End Property

    Private Sub OnLegendItemCreating(sender As Object, e As DevExpress.XtraMap.LegendItemCreatingEventArgs) Handles MapControl.LegendItemCreating
        ' Without a colorizer, 3 is used as the last index, matching a four-item scale.
        Dim last As Integer = If(Provider.Colorizer IsNot Nothing, Provider.Colorizer.ColorItems.Count - 1, 3)
        ' The first item reads "low", the last "high", and each one between gets a single space.
        ' With four items, indices 1 and 2 are blank.
        If e.Index = 0 Then
            e.Item.Text = "low"
        ElseIf e.Index = last Then
            e.Item.Text = "high"
        Else
            e.Item.Text = " "
        End If
    End Sub

    ''' <summary>
    ''' A Year of 0 selects all customers, and any other value selects accepters of receipts
    ''' published in that year. A failed query shows the error text, and the adapter keeps its
    ''' previous data.
    ''' </summary>
    Private Sub InitMap(Optional ByVal Year As Integer = 0)
        Dim botWaitForm As DevExpress.XtraSplashScreen.IOverlaySplashScreenHandle = Nothing
        Try
            botWaitForm = DevExpress.XtraSplashScreen.SplashScreenManager.ShowOverlayForm(MapControl)

            If Year = 0 Then
                ' Coordinates are compared as text, so only a value of exactly "0" is excluded.
                ' Customers sharing coordinates each add a point.
                Adapter.DataSource = (From o In New XPQuery(Of Data.PersistentObjects.Model.Customer)(uow)
                                      Where o.DotLat <> "0"
                                      Select o.DotLat, o.DotLon).ToList
            Else
                ' Distinct collapses repeated coordinate pairs, so an accepter with five receipts
                ' in the year counts once.
                Adapter.DataSource = (From o In New XPQuery(Of Data.PersistentObjects.Model.Receipt)(uow)
                                      Where o.PUBLISHED.Year = Year AndAlso o.ACCEPTER.DotLat <> "0"
                                      Select o.ACCEPTER.DotLat, o.ACCEPTER.DotLon).Distinct.ToList
            End If

        Catch ex As Exception
            UiHelper.ShowMessageBox("Ανανέωση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on both success and failure, so the overlay never stays over the map.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(botWaitForm)
        End Try
    End Sub

    Private Sub InitStatus(Optional ByVal Year As Integer = 0)


    End Sub

End Class
