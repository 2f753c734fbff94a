' Builds a customer summary panel: an HTML view bound to a one-item list of cInfo, and a stacked
' bar chart of item counts per year and carpet state. Initialize clears the cached query rows
' (_xi), then ApplyCaptions fills the cInfo record and InitBottom builds the chart. Both read the
' same cached rows through xi, so one query result feeds both the chart and the item totals until
' the next Initialize. ApplyCaptions runs its lookups and sums on a thread-pool thread and binds
' the result back on the UI thread. The HTML, rating and checkbox handlers cast Parent to
' uc_CallCenter and write customer changes straight to the customer's session.
Imports System.Resources
Imports DevExpress.Sparkline.Core
Imports DevExpress.Utils
Imports DevExpress.Utils.Controls
Imports DevExpress.Utils.Html
Imports DevExpress.Utils.Html.Base
Imports DevExpress.Utils.Html.ViewInfo
Imports DevExpress.Utils.Tooltip
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Container
Imports DevExpress.XtraEditors.Repository
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Services.CallCenter
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Public Class uc_FullInfos

    ''' <summary>
    ''' Keys are the Greek state captions, the same strings the chart uses as series names. The
    ''' trailing comments name the CarpetStates member for each caption. Dictionary.Add throws on a
    ''' repeated key, so each caption may appear only once.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MyColors = New Dictionary(Of String, System.Drawing.Color)
        MyColors.Add("Σφάλμα", ColorTranslator.FromHtml("#5F8B95")) 'ErrorCarpet
        MyColors.Add("Ορφανό", ColorTranslator.FromHtml("#BA4D51")) 'OrphanedCarpet
        MyColors.Add("Τιναγμένο", ColorTranslator.FromHtml("#AF8A53")) 'Dusting
        MyColors.Add("Πλυμένο", ColorTranslator.FromHtml("#955F71")) 'Washing
        MyColors.Add("Στεγνώνει", ColorTranslator.FromHtml("#859654")) 'Drying
        MyColors.Add("Ενημέρωση", ColorTranslator.FromHtml("#7E688C")) 'Informing
        MyColors.Add("Σε εξέλιξη", ColorTranslator.FromHtml("#5F6D95")) 'Processing
        MyColors.Add("Προς επισκευή", ColorTranslator.FromHtml("#AC569C")) 'Repairing
        MyColors.Add("Συσκευασμένο", ColorTranslator.FromHtml("#A6AF53")) 'Packing
        MyColors.Add("Ετοιμο", ColorTranslator.FromHtml("#95715F")) 'Ready
        MyColors.Add("Προγραμματισμένο", ColorTranslator.FromHtml(" #5D9E81")) 'Scheduling
        MyColors.Add("Τιμολογημένο", ColorTranslator.FromHtml("#A6779B")) 'Invoicing
        MyColors.Add("Κλειδωμένο", ColorTranslator.FromHtml("#4AA1AA")) 'Closed

    End Sub

    ''' <summary>
    ''' Binds the chart by member name. SeriesDataMember "State" creates one series per distinct
    ''' caption, Seazon is the X argument and Items the Y value. These names must match the
    ''' ChartInfos properties. With a stacked bar view, each year's bar is the sum of its states.
    ''' </summary>
    Private Sub uc_FullInfos_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        HtmlContentControl.AutoScroll = False
        AddButtons()
        Dim ChartValues As String() = {"Items"}
        With ChartControl
            .SeriesDataMember = "State"
            .SeriesTemplate.ArgumentDataMember = "Seazon"
            .SeriesTemplate.ValueDataMembers.AddRange(ChartValues)
            .SeriesTemplate.View = New StackedBarSeriesView()
            .Legend.Visibility = DevExpress.Utils.DefaultBoolean.True
        End With
        ' The diagram can be Nothing before any series exists, so an XYDiagram is created here;
        ' the cast on the next line needs one.
        If Object.Equals(ChartControl.Diagram, Nothing) Then ChartControl.Diagram = New XYDiagram()
        With CType(ChartControl.Diagram, XYDiagram)
            With .DefaultPane.StackedBarTotalLabel
                .Visible = False
                .ShowConnector = True
                ' The total label pattern prints the stacked total with no decimals. The label is
                ' hidden here, so this only matters if Visible is switched on.
                .TextPattern = "{TV:F0}"
                .EnableAntialiasing = DevExpress.Utils.DefaultBoolean.True
                .Font = New Font("Segoe UI", 12.75!, FontStyle.Bold, GraphicsUnit.Pixel)
            End With
            With .AxisX
                .NumericScaleOptions.ScaleMode = DevExpress.XtraCharts.ScaleMode.Automatic
                ' If today's year is Y, the visible X range runs from Y-15 to Y+1.
                .VisualRange.SetMinMaxValues(Date.Today.Year - 15, Date.Today.Year + 1)
            End With
            With .AxisY
                .NumericScaleOptions.GridAlignment = NumericGridAlignment.Tens
                .VisualRange.Auto = True
                .WholeRange.Auto = True
            End With
        End With
    End Sub

    ''' <summary>
    ''' In a uc_CallCenter the stored _Customer is ignored. The getter re-reads the parent's
    ''' CurrentCustomer on every access, and the methods below read Customer many times.
    ''' </summary>
    Public Property Customer As Customer
        Get
            ' Directly inside a uc_CallCenter the panel shows its current customer; elsewhere (uc_Store)
            ' the customer its owner sets.
            If TypeOf Parent Is uc_CallCenter Then Return CType(Parent, uc_CallCenter).CurrentCustomer
            Return _Customer
        End Get
        Set(value As Customer)
            _Customer = value
        End Set
    End Property : Private _Customer As Customer

    ''' <summary>
    ''' Does nothing without a customer, so the chart and captions keep their old contents. Clearing
    ''' _xi first makes the next xi read query again. ApplyCaptions returns at its first Await, so
    ''' InitBottom then builds the chart on the UI thread while the captions work continues in the
    ''' background.
    ''' </summary>
    Public Sub Initialize()
        If Object.Equals(Customer, Nothing) Then Return
        _xi = Nothing
        ApplyCaptions()
        InitBottom()
    End Sub

    ''' <summary>
    ''' Only switches the form cursor to wait and back. Any exception is reported with the load
    ''' caption in ErrMsg.
    ''' </summary>
    Public Sub InitTop()
        If Object.Equals(Customer, Nothing) Then Return
        Dim ErrMsg As String = "Φόρτωση στοιχείων πελάτη"
        Try
            FindForm.Cursor = Cursors.WaitCursor

        Catch ex As Exception
            UiHelper.SendError(ErrMsg, ex)
        Finally
            FindForm.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Errors from building the chart are shown in a message box with the exception text and do not
    ''' reach the caller.
    ''' </summary>
    Public Sub InitBottom()
        Try
            If Not Object.Equals(Customer, Nothing) Then
                Init()
            End If
        Catch ex As Exception
            UiHelper.ShowMessageBox("Εγκατάσταση γραφήματος", ex.Message)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Cached per-year/per-state rows from GetSqlData. Nothing means not loaded yet, and Initialize
    ''' sets it back to Nothing to force a reload.
    ''' </summary>
    Private _xi As List(Of xtraInfoSum)
    ''' <summary>
    ''' Loads on first read and caches even an empty result. A failed query or conversion leaves an
    ''' empty list, so there is no retry until Initialize resets _xi.
    ''' </summary>
    Private ReadOnly Property xi As List(Of xtraInfoSum)
        Get
            If Not Object.Equals(_xi, Nothing) Then Return _xi
            Try
                Dim sqldata = GetSqlData()
                _xi = New List(Of xtraInfoSum)
                ' Columns are read by position in the SELECT order of GetSqlData: Year, State,
                ' Pieces, Repairs. Year and State become Short, the two sums Integer. Reordering
                ' the SELECT breaks this mapping.
                If (Not Object.Equals(sqldata, Nothing) AndAlso sqldata.ResultSet.Count > 0 AndAlso sqldata.ResultSet(0).Rows.Count > 0) Then _
                _xi = sqldata.ResultSet(0).Rows.Select(Function(o) New xtraInfoSum(CShort(o.Values(0)), CShort(o.Values(1)), CInt(o.Values(2)), CInt(o.Values(3)))).ToList
            Catch ex As Exception
                _xi = New List(Of xtraInfoSum)
            End Try
            Return _xi
        End Get
    End Property

    ''' <summary>
    ''' InitChart must run first: AllignAxis reads the DataSource that InitChart just set. The
    ''' rethrow sends failures to the message box in InitBottom.
    ''' </summary>
    Private Sub Init()
        Try
            InitChart(xi)
            AllignAxis()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Created empty on first read, so ApplyCaptions always has a list to sum. An empty basket
    ''' gives zero for PIECES and for every amount.
    ''' </summary>
    Private _Basket As List(Of xtraInfo)
    Public ReadOnly Property Basket As List(Of xtraInfo)
        Get
            If Object.Equals(_Basket, Nothing) Then _Basket = New List(Of xtraInfo)
            Return _Basket
        End Get
    End Property

    ''' <summary>
    ''' One chart point. Seazon is the year argument, s the numeric state used only for sorting,
    ''' State the caption that names the series, and Items the bar value.
    ''' </summary>
    Public Class ChartInfos
        Public Property Seazon As Short
        Public Property s As Short
        Public Property State As String
        Public Property Items As Integer
        Public Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Placeholder data used when there are no rows. It holds one zero-item Processing point per
    ''' year from DB_StatsFrom to the current year, so the axis still shows the year range. Example:
    ''' with DB_StatsFrom at Y-2 it holds three points, for Y-2, Y-1 and Y. It is built once per
    ''' control and never rebuilt. If DB_StatsFrom is after the current year, the list is empty.
    ''' </summary>
    Private _DummyYears As List(Of ChartInfos)
    Private ReadOnly Property DummyYears As List(Of ChartInfos)
        Get
            If Object.Equals(_DummyYears, Nothing) Then
                Dim years As New List(Of Short)
                For i = NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.DB_StatsFrom To Date.Today.Year
                    years.Add(i)
                Next
                _DummyYears = (From c In years
                               Select New ChartInfos With {.Seazon = c, .s = CarpetStates.Processing, .State = UiHelper.Resources.GetResourceText(ca, CarpetStates.Processing.ToString, -1), .Items = 0}
                              ).OrderBy(Function(x) x.s).ThenBy(Function(x) x.Seazon).ToList
            End If
            Return _DummyYears
        End Get
    End Property

    ''' <summary>
    ''' Turns the summed rows into chart points. Years before DB_StatsFrom are dropped. Each numeric
    ''' state is mapped to a caption by looking up its CarpetStates name in the ca resources. Points
    ''' are sorted by state, then by year.
    ''' </summary>
    Public Sub InitChart(Data As List(Of xtraInfoSum))
        'Creating the chart
        Try
            ' BeginUpdate is paired with EndUpdate in Finally, so series updates resume even when
            ' building the data fails.
            ChartControl.Series.BeginUpdate()
            If (Not Object.Equals(Data, Nothing) AndAlso Data.Count > 0) Then
                Dim infos = (From c In Data
                             Where c.Year >= NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.DB_StatsFrom
                             Select New ChartInfos With {.Seazon = c.Year, .s = c.State, .State = UiHelper.Resources.GetResourceText(ca, CType(c.State, CarpetStates).ToString, -1), .Items = c.Pieces}).OrderBy(Function(x) x.s).ThenBy(Function(x) x.Seazon).ToList
                ' Adds a zero ErrorCarpet point for each year in range that has no row, so every
                ' year appears on the axis. Example: DB_StatsFrom at Y-2 with rows only for Y-1
                ' adds zero points for Y-2 and Y. These are appended after the sort, so they sit
                ' at the end of the list.
                Dim years As New List(Of Short)
                For i = NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.DB_StatsFrom To Date.Today.Year
                    If infos.Where(Function(t) t.Seazon = i).Count = 0 Then
                        infos.Add(New ChartInfos With {.Seazon = i, .s = CarpetStates.ErrorCarpet, .State = UiHelper.Resources.GetResourceText(ca, CarpetStates.ErrorCarpet.ToString, -1), .Items = 0})
                    End If
                Next

                ChartControl.DataSource = infos
            Else
                ChartControl.DataSource = DummyYears
            End If
        Catch ex As Exception
            ' On failure the message box shows the error, and the DataSource keeps whatever it
            ' held before.
            UiHelper.ShowMessageBox("", ex.Message)
        Finally
            ChartControl.Series.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the Y grid step from the largest per-year stacked total. Example: yearly totals 3,
    ''' 45 and 12 give a maximum of 45, which is below 100, so the grid steps in Tens. The cast
    ''' needs the DataSource to be a List(Of ChartInfos), which both branches of InitChart set. Min
    ''' and Max throw on an empty list, and that error ends in the message box in InitBottom.
    ''' </summary>
    Private Sub AllignAxis()

        Dim res = CType(ChartControl.DataSource, List(Of ChartInfos))
        ' The anonymous key is declared with Key, so groups compare by year value. Each group is
        ' then reduced to its year and the sum of its Items.
        Dim MinMax = res.GroupBy(Function(o) New With {Key .Year = o.Seazon},
        Function(x, a) New With {x, .g = a}).Select(Function(a) New With {.Seazon = a.x.Year, .Items = a.g.Sum(Function(i) i.Items)})

        Dim MinYear = MinMax.Min(Function(x) x.Items)
        Dim MaxYear = MinMax.Max(Function(x) x.Items)

        With CType(ChartControl.Diagram, XYDiagram)
            With .AxisY
                If MaxYear < 10 Then
                    .NumericScaleOptions.GridAlignment = NumericGridAlignment.Ones
                ElseIf MaxYear < 100 Then
                    .NumericScaleOptions.GridAlignment = NumericGridAlignment.Tens
                ElseIf MaxYear < 1000 Then
                    .NumericScaleOptions.GridAlignment = NumericGridAlignment.Hundreds
                ElseIf MaxYear < 10000 Then
                    .NumericScaleOptions.GridAlignment = NumericGridAlignment.Thousands
                Else
                    .NumericScaleOptions.GridAlignment = NumericGridAlignment.Thousands
                End If
            End With
        End With

    End Sub

    ''' <summary>
    ''' Runs the summary query for the current customer through its session. An empty OID sends the
    ''' parameter string "0,,0,0", and any other customer sends "1,&lt;guid&gt;,0,0". Rows are
    ''' grouped by the year of InDate and by state, sum Pieces and Repairing, and are ordered by
    ''' year. On error it shows a message and returns Nothing, which xi treats as no data.
    ''' </summary>
    Protected Friend Function GetSqlData() As SelectedData
        Try
            Dim CusOid As String = Nothing
            If Object.Equals(Customer.OID, Guid.Empty) Then
                CusOid = String.Format("0,,0,0")

            Else
                ' Guid.ToString uses the default hyphenated format, and that text is placed inside
                ' the quoted function argument.
                CusOid = String.Format("1,{0},0,0", Customer.OID.ToString)
            End If
            Dim sql = String.Format("SELECT Datepart(yyyy,InDate) as [Year],[State] ,Sum(Pieces) as Pieces,Sum(Repairing) as Repairs
                                               FROM  dbo.CarpetsCalcs('{0}') AS cc
                                               GROUP BY Datepart(yyyy,InDate),state order by [Year] ", CusOid)

            Return Customer.Session.ExecuteQuery(sql)
        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρτωση πληροφοριών πελάτη", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' For a customer with an empty OID, projects every Incoming record into an xtraInfo with the
    ''' carpet's category, size and shelf. For any other customer it returns an empty list.
    ''' </summary>
    Private Function GetData1() As List(Of xtraInfo)
        Dim data As New List(Of xtraInfo)
        Select Case Customer.OID
            Case Guid.Empty
                data = (From i As Incoming In New XPQuery(Of Incoming)(Customer.Session) _
                       Select New xtraInfo(i.Carpet.OID) With {.Category = i.Carpet.Categorie.DESCRIPTION,
                         .Length = i.Carpet.Length, .Width = i.Carpet.Width,
                         .Shelf = i.Carpet.Shelf.DESCRIPTION}).ToList

            Case Else

        End Select

        Return data
    End Function

    ''' <summary>
    ''' Creates the five-item rating context button, hidden, with rating 0. Its Name is the value
    ''' TileControl_ContextButtonClick compares against.
    ''' </summary>
    Private Sub AddButtons()
        dx_cb_Rating = New RatingContextButton

        dx_cb_Rating.AlignmentOptions.Panel = ContextItemPanel.Center
        dx_cb_Rating.AlignmentOptions.Position = ContextItemPosition.Far
        dx_cb_Rating.AnimationType = ContextAnimationType.None
        dx_cb_Rating.Id = New Guid("b33e96a0-dae0-4007-883f-b3a6adb979f3")
        dx_cb_Rating.Name = "dx_tcb_Rating"
        dx_cb_Rating.Rating = 0
        dx_cb_Rating.Visibility = ContextItemVisibility.Hidden
        dx_cb_Rating.ItemCount = 5
    End Sub

    ''' <summary>
    ''' When the rating item is clicked, stores its rating on the customer, saves it, and rebuilds
    ''' the captions so the HTML view shows the new rate.
    ''' </summary>
    Private Sub TileControl_ContextButtonClick(ByVal sender As Object, ByVal e As DevExpress.Utils.ContextItemClickEventArgs)
        If (e.Item.Name Is dx_cb_Rating.Name) Then
            If Not Object.Equals(Customer, Nothing) Then
                Dim c = CType(e.Item, RatingContextButton)
                Customer.UserRate = c.Rating
                Customer.Save()
                ApplyCaptions()
            End If
        End If
    End Sub
    ''' <summary>
    ''' A wholesale customer with a photo shows the photo. Otherwise the branch icon is used if
    ''' there is one, and Nothing if neither exists.
    ''' </summary>
    Public Function GetLogo(Customer As Customer) As Image
        If Customer.Wholesale AndAlso Not Object.Equals(Customer.Photo, Nothing) Then Return Customer.Photo
        If Not Object.Equals(Customer.Branch, Nothing) AndAlso Not Object.Equals(Customer.Branch.ICON, Nothing) Then Return Customer.Branch.ICON
        Return Nothing
    End Function

    ''' <summary>
    ''' This helper and the ones below give "-" when a related lookup record is missing, so the HTML
    ''' view never shows an empty field for it.
    ''' </summary>
    Private Function GetRegion() As String
        Dim area As String = "-"
        If Not Object.Equals(Customer.Region, Nothing) Then area = Customer.Region.DESCRIPTION
        Return area
    End Function

    Private Function GetCity() As String
        Dim city As String = "-"
        ' Both Region and its City must exist; if either is Nothing, the result is "-".
        If Not Object.Equals(Customer.Region, Nothing) AndAlso Not Object.Equals(Customer.Region.City, Nothing) Then city = Customer.Region.City.DESCRIPTION
        Return city
    End Function

    Private Function GetFloor() As String
        Dim Floor As String = "-"
        If Not Object.Equals(Customer.Floor, Nothing) Then Floor = Customer.Floor.DESCRIPTION
        Return Floor
    End Function

    ''' <summary>
    ''' Gives "ΝΑΙ" only when a collaborator exists and its OID is not empty. Otherwise it gives
    ''' "ΟΧΙ".
    ''' </summary>
    Private Function GetCollaborator() As String
        Dim Collaborator As String = "ΟΧΙ"
        Select Case Object.Equals(Customer.Collaborator, Nothing)
            Case False
                If Not Object.Equals(Customer.Collaborator.OID, Guid.Empty) Then
                    Collaborator = "ΝΑΙ"
                End If
            Case True
                Collaborator = "ΟΧΙ"
        End Select

        Return Collaborator
    End Function

    Private Function GetEmail() As String
        Dim MailStatus As String = "ΟΧΙ"
        ' An address made only of whitespace counts as no email.
        If Not Object.Equals(Customer.eMail, Nothing) AndAlso Customer.eMail.TrimStart.TrimEnd.Length > 0 Then
            MailStatus = "ΝΑΙ"
        End If
        Return MailStatus
    End Function

    Private Function GetAdvertisement() As String
        Dim Advertisement As String = "-"

        If Not Object.Equals(Customer.Advertisement, Nothing) Then
            Advertisement = Customer.Advertisement.DESCRIPTION
        End If
        Return Advertisement
    End Function

    Private Function GetPayment() As String
        Dim Payment As String = "-"

        If Not Object.Equals(Customer.PaymentMethod, Nothing) Then
            Payment = Customer.PaymentMethod.DESCRIPTION
        End If
        Return Payment
    End Function

    Private Function GetPrices() As String
        Dim Prices As String = "-"

        If Not Object.Equals(Customer.Pricelist, Nothing) Then
            Prices = Customer.Pricelist.DESCRIPTION
        End If
        Return Prices
    End Function

    ''' <summary>
    ''' Turns any non-Nothing value into a string with CStr and gives "-" for Nothing.
    ''' </summary>
    Private Function GetString(x As Object) As String
        Dim res As String = "-"
        If Not Object.Equals(x, Nothing) Then
            res = CStr(x)
        End If
        Return res
    End Function

    ''' <summary>
    ''' Holds every value the HTML view shows for one customer. ApplyCaptions binds a list holding
    ''' at most one of these. Counters are Integer and amounts Decimal. LAST_* dates that are never
    ''' assigned keep Date's default value.
    ''' </summary>
    Public Class cInfo
        Property Logo As Image

        Property CODE As String
        Property FULLNAME As String
        Property ADDRESS As String
        Property CITY As String
        Property AREA As String
        Property AREACODE As String
        Property LOCATION As String

        Property PRICES As String
        Property FLOOR As String

        Property HomePhone As String
        Property WorkPhone As String
        Property MobilePhone As String
        Property OtherPhone As String

        Property REM1 As String
        Property REM2 As String
        Property REM3 As String
        Property REM4 As String
        Property REM5 As String

        Property LAST_APP As Date
        Property LAST_CALL As Date
        Property LAST_MSG As Date
        Property LAST_NOTE As Date
        Property LAST_DOC As Date


        Property ITEMS_TOTAL As Integer
        Property ITEMS_READY As Integer
        Property ITEMS_NOT_READY As Integer
        Property ITEMS_REPAIRS As Integer
        Property ITEMS_SENDED As Integer
        Property PIECES As Integer

        Property KGR As Decimal
        Property METERS As Decimal
        Property SQUARE As Decimal
        Property SERVICES As Decimal
        Property REPAIRS As Decimal
        Property GAMOUNT As Decimal
        Property DISCOUNT As Decimal
        Property NAMOUNT As Decimal
        Property VAT As Decimal
        Property TOTAL As Decimal
        Property ADVANCE As Decimal
        Property FINAL As Decimal

        Property UserRate As Decimal
        Property YEAR As Short
        Property UserStats As Double()

        Property WHOLESALE As String
        Property COLLABORATOR As String

        Property SMS As Boolean
        Property CALLS As Boolean

        Property ADVERTISEMENT As String
        Property PAYMENT As String

        Property EMAIL As String

    End Class

    ''' <summary>
    ''' Fills the customer fields on the calling thread. The Max lookups and all totals then run on
    ''' a thread-pool thread, and the list is rebound on the UI thread. ContinueWith runs whether or
    ''' not the background work threw, so the view still receives the record, with any unset fields
    ''' at their defaults. Because the continuation completes normally, the Await does not rethrow
    ''' that error.
    ''' </summary>
    Protected Friend Async Sub ApplyCaptions()

        Dim data = New List(Of cInfo)
        If Not Object.Equals(Customer, Nothing) Then
            data.Add(New cInfo With {.Logo = GetLogo(Customer),
                                     .CODE = Customer.Counter.ToString("00000"),
                                     .FULLNAME = CStr(IIf(Not Object.Equals(Customer.FullName, Nothing), Customer.FullName, "")),
                                     .ADDRESS = GetString(Customer.Address),
                                     .AREA = GetRegion(),
                                     .AREACODE = (GetString(Customer.AreaCode)),
                                     .CITY = GetCity(),
                                     .LOCATION = IIf(Customer.Lat <> "0", "ΝΑΙ", "ΟΧΙ"),
                                     .PRICES = GetPrices(),
                                     .FLOOR = GetFloor(),
                                     .HomePhone = GetString(Customer.HomePhone),
                                     .WorkPhone = GetString(Customer.WorkPhone),
                                     .MobilePhone = GetString(Customer.MobilePhone),
                                     .OtherPhone = GetString(Customer.ExtraPhone1),
                                     .REM1 = GetString(Customer.Remark1),
                                     .REM2 = GetString(Customer.Remark2),
                                     .REM3 = GetString(Customer.Remark3),
                                     .REM4 = GetString(Customer.Directions),
                                     .ITEMS_TOTAL = 0, .ITEMS_NOT_READY = 0, .ITEMS_REPAIRS = 0, .ITEMS_READY = 0, .ITEMS_SENDED = 0,
                                     .PIECES = 0,
                                     .GAMOUNT = 0,
                                     .VAT = 0,
                                     .TOTAL = 0,
                                     .ADVANCE = 0,
                                     .FINAL = 0,
                                     .METERS = 0,
                                     .KGR = 0, .REPAIRS = 0, .SERVICES = 0, .DISCOUNT = 0,
                                     .UserRate = CDec(IIf(Not Object.Equals(Customer, Nothing), Customer.UserRate, 0.0)),
                                     .YEAR = CShort(IIf(Not Object.Equals(Customer, Nothing), Customer.Created.Year, "1970")),
                                     .UserStats = New Double() {2, 4, 5, 1, -1, -2, -1, 2, 4, 5, 6, 3, 5, 4, 8, -1, 6},
                                     .WHOLESALE = IIf(Customer.Wholesale, "ΝΑΙ", "ΟΧΙ"),
                                     .COLLABORATOR = GetCollaborator(),
                                     .SMS = Customer.AllowMessages,
                                     .CALLS = Customer.AllowPhoneCalls,
                                      .ADVERTISEMENT = GetAdvertisement(),
                                      .PAYMENT = GetPayment(),
                                      .EMAIL = GetEmail()})
            ' The five Max queries run on the customer's session from the thread-pool thread. Each
            ' one gives the latest date of its record type for this customer.
            Await System.Threading.Tasks.Task.Run(Sub()
                               data(0).LAST_CALL = (From c In New XPQuery(Of CallLog)(Customer.Session) Where c.Customer.OID = Customer.OID Select c.DoDate).Max
                               data(0).LAST_APP = (From c In New XPQuery(Of Appointment)(Customer.Session) Where c.Customer.OID = Customer.OID Select c.DoDate).Max
                               data(0).LAST_NOTE = (From c In New XPQuery(Of Note)(Customer.Session) Where c.Customer.OID = Customer.OID Select c.Created).Max
                               data(0).LAST_MSG = (From c In New XPQuery(Of SmsMessage)(Customer.Session) Where c.Customer.OID = Customer.OID Select c.SendDay).Max
                               data(0).LAST_DOC = (From c As Receipt In New XPQuery(Of Invoice)(Customer.Session) Where c.ACCEPTER.OID = Customer.OID Select c.PUBLISHED).Max

                               ' Counts this year's rows in any state, plus earlier years' rows
                               ' still in Scheduling, Packing or Processing. Example: rows (Y,
                               ' Ready, 5), (Y-1, Processing, 3) and (Y-1, Closed, 7) give 5 + 3 =
                               ' 8.
                               data(0).ITEMS_TOTAL = xi.Where(Function(o) o.Year = Date.Today.Year OrElse (o.Year < Date.Today.Year AndAlso (o.State = CarpetStates.Scheduling Or o.State = CarpetStates.Packing Or o.State = CarpetStates.Processing))).Sum(Function(x) x.Pieces)
                               data(0).ITEMS_NOT_READY = xi.Where(Function(o) o.State = CarpetStates.Processing).Sum(Function(x) x.Pieces)
                               ' Sums the Repairs column, not Pieces, and only for the current
                               ' year.
                               data(0).ITEMS_REPAIRS = xi.Where(Function(o) o.Year = Date.Now.Year AndAlso o.Repairs > 0).Sum(Function(x) x.Repairs)
                               ' Counts Scheduling and Packing rows from every year, not just the
                               ' current one.
                               data(0).ITEMS_READY = xi.Where(Function(o) o.State = CarpetStates.Scheduling Or o.State = CarpetStates.Packing).Sum(Function(x) x.Pieces)
                               ' Counts only current-year rows in Invoicing, Ready or Closed.
                               data(0).ITEMS_SENDED = xi.Where(Function(o) o.Year = Date.Now.Year AndAlso (o.State = CarpetStates.Invoicing Or o.State = CarpetStates.Ready Or o.State = CarpetStates.Closed)).Sum(Function(x) x.Pieces)
                               data(0).PIECES = Basket.Count
                               ' Square and Square_OUT both count toward SQUARE. The comparison
                               ' goes through eMainUnit, whose members equal the matching Units
                               ' values.
                               data(0).SQUARE = Basket.Where(Function(i) i.MainUnit = eMainUnit.Square Or i.MainUnit = eMainUnit.Square_OUT).
                                                       Select(Function(i) i).Sum(Function(x) x.Quantity)
                               data(0).METERS = Basket.Where(Function(i) i.MainUnit = eMainUnit.Meter).
                                                        Select(Function(i) i).Sum(Function(x) x.Quantity)
                               data(0).KGR = Basket.Where(Function(i) i.MainUnit = eMainUnit.KGR).
                                                       Select(Function(i) i).Sum(Function(x) x.Quantity)
                               data(0).REPAIRS = Basket.Select(Function(i) i).Sum(Function(x) x.RepairingValue)
                               data(0).SERVICES = Basket.Select(Function(i) i).Sum(Function(x) x.CleaningValue + x.KeepingValue)
                               ' The gross amount is cleaning plus keeping plus repairing, which
                               ' equals SERVICES plus REPAIRS.
                               data(0).GAMOUNT = Basket.Select(Function(o) o.CleaningValue + o.KeepingValue + o.RepairingValue).Sum
                               data(0).DISCOUNT = Basket.Select(Function(o) o.TasksDiscount + o.FinalDiscount).Sum
                               data(0).NAMOUNT = data(0).GAMOUNT - data(0).DISCOUNT
                               ' The rate comes from dbHelper.Vat for the current branch company's
                               ' country, the customer's tax status and today. It is applied to
                               ' the net amount and rounded to 2 decimals with Math.Round's
                               ' default to-even rule. Example: net 100 with a rate of 0.24 gives
                               ' VAT 24.00, TOTAL 124.00, and with an advance of 30, FINAL 94.00.
                               data(0).VAT = Math.Round(data(0).NAMOUNT * NortaVan.Data.Controler.dbHelper.Vat(NortaVan.Data.Controler.dbHelper.Defaults.CurrentBranch.Company.City.Country, Customer.TaxStatus, Date.Today), 2)
                               data(0).TOTAL = data(0).NAMOUNT + data(0).VAT
                               data(0).ADVANCE = Basket.Select(Function(o) o).Sum(Function(x) x.Advance)
                               data(0).FINAL = data(0).TOTAL - data(0).ADVANCE
                           End Sub).ContinueWith(Sub()
                                                     ' Runs on the UI thread, because the scheduler was
                                                     ' taken from the synchronization context current
                                                     ' when ApplyCaptions started.
                                                     HtmlContentControl.DataContext = data
                                                 End Sub, TaskScheduler.FromCurrentSynchronizationContext())

        Else
            ' Without a customer, binds a placeholder record: code "000", zero totals, and "-" and
            ' "ΟΧΙ" for payment and email.
            Try
                data.Add(New cInfo With {.Logo = GetLogo(Customer),
                                     .CODE = "000",
                                     .ITEMS_TOTAL = 0, .ITEMS_NOT_READY = 0, .ITEMS_REPAIRS = 0, .ITEMS_READY = 0, .ITEMS_SENDED = 0,
                                     .PIECES = 0,
                                     .GAMOUNT = Math.Round(0, 2),
                                     .VAT = 0,
                                     .TOTAL = 0,
                                     .ADVANCE = 0,
                                     .FINAL = 0,
                                     .METERS = 0,
                                     .KGR = 0, .REPAIRS = 0, .SERVICES = 0, .DISCOUNT = 0,
                                     .UserRate = CDec(IIf(Not Object.Equals(Customer, Nothing), Customer.UserRate, 0.0)),
                                     .YEAR = CShort("1970"),
                                     .PAYMENT = "-",
                                     .EMAIL = "ΟΧΙ"
                                    })
            Catch ex As Exception
                UiHelper.ShowMessageBox("Εφαρμογή Τίτλων", ex.Message)
            End Try
        End If
        ' Runs after the Await has resumed, so in the customer branch it binds the same list again
        ' once the background work is done.
        HtmlContentControl.DataContext = data
    End Sub

    ''' <summary>
    ''' Forwards an HTML tile click to the parent's tile handler. The parent must be a
    ''' uc_CallCenter.
    ''' </summary>
    Private Sub OnTileClick(sender As Object, args As DxHtmlElementMouseEventArgs)
        Dim Cc = CType(Parent, uc_CallCenter)
        Cc.dx_tc_Basic_ItemClick(sender, args)
    End Sub

    ''' <summary>
    ''' Sends the clicked HTML element's Id to the matching customer action on the call center page.
    ''' Any other Id is ignored.
    ''' </summary>
    Private Sub OnButtonClick(sender As Object, args As DxHtmlElementMouseEventArgs)
        Dim Cc = CType(Parent, uc_CallCenter)
        If Object.Equals(Cc.CurrentCustomer, Nothing) Then
            UiHelper.ShowMessageBox("Ενέργειες πελάτη", "Επιλέξτε πρώτα πελάτη")
            Return
        End If

        Select Case args.Element.Id

            Case "btn_Edit"
                Cc.Page.Customer_Edit()
            Case "btn_Geocode"
                Cc.Page.Customer_Geocode()
            Case "btn_Note"
                Cc.Page.Customer_Note()
            Case "btn_sms"
                Cc.Page.Customer_Sms()
            Case Else
                Return
        End Select
    End Sub

    Private Sub OnPhoneClick(sender As Object, args As DxHtmlElementMouseEventArgs)
        Dim Cc = CType(Parent, uc_CallCenter)
        If Object.Equals(Cc.CurrentCustomer, Nothing) Then
            UiHelper.ShowMessageBox("Κλήση πελάτη", "Επιλέξτε πρώτα πελάτη")
            Return
        End If
        ' The phone number is the text of the first child node of the clicked element, so the
        ' template must keep the number as that first text node.
        Dim t = CType(args.CurrentTarget.ChildNodes(0), DxHtmlTextElement)
        Dim s As String = (CType(t.ViewInfo, DxHtmlTextElementInfo)).Text

        ' Dials through the call center only when its account is registered, the user has the
        ' MakeCall right and the number passes IsPhoneValid. In every other case the number is
        ' copied to the clipboard.
        If (Not Object.Equals(UiHelper.CallCenter, Nothing) AndAlso UiHelper.CallCenter.Account.Status = NortaVan.Services.CallCenter.VaxStatus.Registered AndAlso
            UiHelper.CallCenter.UserRights.Contains(NortaVan.Services.CallCenter.VoipRights.MakeCall) AndAlso Cc.IsPhoneValid(s)) _
            Then
            If Not Object.Equals(UiHelper.CallCenter, Nothing) Then UiHelper.CallCenter.MakeCall(s, Customer.OID)
        Else
            Clipboard.SetText(s)
        End If
    End Sub

    Private Sub dx_ri_rate_ItemClick(sender As Object, e As DevExpress.XtraEditors.Repository.ItemEventArgs) Handles dx_ri_rate.ItemClick
        Dim Cc = CType(Parent, uc_CallCenter)
        If Object.Equals(Cc.CurrentCustomer, Nothing) Then
            UiHelper.ShowMessageBox("Αξιολόγηση πελάτη", "Επιλέξτε πρώτα πελάτη")
            Return
        End If
        ' The rating editor's item index starts at 0, so adding 1 turns the first star into a rate
        ' of 1.
        Customer.UserRate = e.Index + 1
        ' Commits at once, and the customer's session must be an oUnitOfWork or the cast fails.
        CType(Customer.Session, oUnitOfWork).CommitChanges()

    End Sub

    Private Sub ri_sms_CheckStateChanged(sender As Object, e As EventArgs) Handles ri_sms.CheckStateChanged
        Dim Cc = CType(Parent, uc_CallCenter)
        If Object.Equals(Cc.CurrentCustomer, Nothing) Then
            UiHelper.ShowMessageBox("Αξιολόγηση πελάτη", "Επιλέξτε πρώτα πελάτη")
            Return
        End If
        ' Each check change is committed right away, with no separate save step.
        Customer.AllowMessages = CType(sender, CheckEdit).Checked
        CType(Customer.Session, oUnitOfWork).CommitChanges()
    End Sub

    Private Sub ri_calls_CheckStateChanged(sender As Object, e As EventArgs) Handles ri_calls.CheckStateChanged
        Dim Cc = CType(Parent, uc_CallCenter)
        If Object.Equals(Cc.CurrentCustomer, Nothing) Then
            UiHelper.ShowMessageBox("Αξιολόγηση πελάτη", "Επιλέξτε πρώτα πελάτη")
            Return
        End If
        Customer.AllowPhoneCalls = CType(sender, CheckEdit).Checked
        CType(Customer.Session, oUnitOfWork).CommitChanges()
    End Sub

    Private Sub ri_calls_CheckedChanged(sender As Object, e As EventArgs) Handles ri_calls.CheckedChanged

    End Sub

    ''' <summary>
    ''' Maps each state caption to its bar colour. It is built on first read and reused after that.
    ''' </summary>
    Public ReadOnly Property SeriesColors As List(Of KeyValuePair(Of String, System.Drawing.Color))
        Get
            If Object.Equals(_SeriesColors, Nothing) Then
                _SeriesColors = New List(Of KeyValuePair(Of String, System.Drawing.Color))
                _SeriesColors.Add(New KeyValuePair(Of String, System.Drawing.Color)("Σφάλμα", System.Drawing.Color.Red))
                _SeriesColors.Add(New KeyValuePair(Of String, System.Drawing.Color)("Ορφανό", System.Drawing.Color.Black))
                _SeriesColors.Add(New KeyValuePair(Of String, System.Drawing.Color)("Σε εξέλιξη", System.Drawing.Color.SteelBlue))
                _SeriesColors.Add(New KeyValuePair(Of String, System.Drawing.Color)("Τιναγμένο", System.Drawing.Color.Gray))
                _SeriesColors.Add(New KeyValuePair(Of String, System.Drawing.Color)("Πλυμένο", System.Drawing.Color.Blue))
                _SeriesColors.Add(New KeyValuePair(Of String, System.Drawing.Color)("Στεγνώνει", System.Drawing.Color.AliceBlue))
                _SeriesColors.Add(New KeyValuePair(Of String, System.Drawing.Color)("Προς επισκευή", System.Drawing.Color.Brown))
                _SeriesColors.Add(New KeyValuePair(Of String, System.Drawing.Color)("Ενημέρωση", System.Drawing.Color.Green))
                _SeriesColors.Add(New KeyValuePair(Of String, System.Drawing.Color)("Συσκευασμένο", System.Drawing.Color.Orange))
                _SeriesColors.Add(New KeyValuePair(Of String, System.Drawing.Color)("Ετοιμο", System.Drawing.Color.DarkOliveGreen))
                _SeriesColors.Add(New KeyValuePair(Of String, System.Drawing.Color)("Προγραμματισμένο", System.Drawing.Color.Magenta))
                _SeriesColors.Add(New KeyValuePair(Of String, System.Drawing.Color)("Τιμολογημένο", System.Drawing.Color.DarkSlateBlue))
                _SeriesColors.Add(New KeyValuePair(Of String, System.Drawing.Color)("Κλειδωμένο", System.Drawing.Color.Orchid))
            End If
            Return _SeriesColors
        End Get
    End Property

    ''' <summary>
    ''' Runs after each rebind and colours each generated series by matching its Tag against the
    ''' caption keys. When no key matches, FirstOrDefault gives a default pair, whose Value is
    ''' Color.Empty.
    ''' </summary>
    Private Sub ChartControl_BoundDataChanged(sender As Object, e As EventArgs) Handles ChartControl.BoundDataChanged
        For i As Integer = 0 To ChartControl.Series.Count - 1
            Dim view As BarSeriesView = CType(ChartControl.Series(i).View, BarSeriesView)
            view.Color = SeriesColors.Where(Function(x) x.Key = ChartControl.Series(i).Tag).FirstOrDefault.Value
        Next
    End Sub

    Private _SeriesColors As List(Of KeyValuePair(Of String, System.Drawing.Color))
    Private MyColors As Dictionary(Of String, System.Drawing.Color)
    Private Shared LargeFont As New Font("Segoe UI", 39.75!)
    Private Shared SmallFont As New Font("Segoe UI", 21.75!)
    Private dx_cb_Rating As RatingContextButton
    ''' <summary>
    ''' The resource base name is built from the CarpetStates type name. ca reads the state captions
    ''' from it through GetResourceText.
    ''' </summary>
    Private Captions As String = String.Format("NortaVan.Core.Resources.{0}", NameOf(CarpetStates))
    Private ca As Object = New ResourceManager(Captions, UiHelper.Resources.ResourceAssembly)
    ''' <summary>
    ''' The main service unit of a basket row (xtraInfo.MainUnit), which holds a Units value.
    ''' </summary>
    Private Enum eMainUnit As Short
        Meter = Units.Meter
        Square = Units.SquareMeter
        ''' <summary>
        ''' Both square units are summed into SQUARE by ApplyCaptions.
        ''' </summary>
        Square_OUT = Units.Square
        KGR = Units.Kilogram
    End Enum
End Class
