' Shows a horizontal or vertical strip of wide day tiles (AppSum) that summarise appointments and
' are kept in a single lazily created group. Initialize sets the look and then calls InitGroup,
' which builds one tile per day from yesterday through the device's look-ahead window and one tile
' per later appointment date, then reselects the previously selected day. Tiles built by AddItem
' report changes through OnUpdated, and the selected one rebinds the call-center appointment grid.
' One lazily created unit of work backs every query here, and per-device settings (tile schema,
' refresh timing) are saved back to the current device.
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports DX = DevExpress
Imports Dat = NortaVan.Data.PersistentObjects.Model

Public Partial Class AppSums
    Inherits TileBar

#Region "Designer"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Tile animations are suspended from construction onward, so the rebuilds in InitGroup do
        ' not animate.
        SuspendAnimation()
        ' Add any initialization after the InitializeComponent() call.

    End Sub


#End Region

#Region "Properties"


    Public Event OnUpdated(Sender As AppSum)

    ''' <summary>
    ''' Created on first use and then reused, so cities, dates, plans and hour groups all load
    ''' through the same session.
    ''' </summary>
    Protected Friend ReadOnly Property uow As oUnitOfWork
        Get
            If [Object].Equals(_uow, Nothing) Then _uow = dbHelper.NewUnitOfWork
            Return _uow
        End Get
    End Property

    Private ReadOnly Property Cities As List(Of Guid)
        Get
            ' Falls back to every city when there is no current user or the user has no assigned
            ' cities; otherwise only the user's own cities count.
            If Not (Not [Object].Equals(dbHelper.Defaults.CurrentUser, Nothing) AndAlso dbHelper.Defaults.CurrentUser.UserCities.Count > 0) Then
                Return (From x As City In uow.Query(Of City)() Select x.OID).ToList()
            End If

            Return (From x As Data.PersistentObjects.Model.UserCity In dbHelper.Defaults.CurrentUser.UserCities Select x.City.OID).ToList()
        End Get
    End Property

    Protected Friend ReadOnly Property Criteria As DX.Data.Filtering.CriteriaOperator
        Get
            Dim _Result As DX.Data.Filtering.CriteriaOperator = Nothing

            ' Builds a filter that keeps appointments whose customer's region lies in one of the
            ' cities chosen by Cities.
            _Result = DX.Data.Filtering.CriteriaOperator.FromLambda(Of Appointment)(Function(x) Cities.Contains(x.Customer.Region.City.OID))
            Return _Result
        End Get
    End Property

    Protected Friend Property TileSchema As DayTileSchema
        Get
            Return dbHelper.Defaults.CurrentDevice.UI_DayTileSchema
        End Get
        Set(value As DayTileSchema)
            dbHelper.Defaults.CurrentDevice.UI_DayTileSchema = value
            dbHelper.Defaults.CurrentDevice.Save()
            Dim _Day As Date = Nothing
            If Not Equals(SelectedItem, Nothing) Then _Day = CType(SelectedItem, AppSum).Day
            InitGroup(_Day)
        End Set
    End Property

    Protected Friend ReadOnly Property UpArrow As DevExpress.Utils.Svg.SvgImage
        Get
            ' Each icon is fetched from the DevExpress image cache once and then kept in its
            ' backing field.
            If Object.Equals(_UpArrow, Nothing) Then _UpArrow = DevExpress.Images.ImageResourceCache.Default.GetSvgImageById("arrowup")
            Return _UpArrow
        End Get
    End Property

    Protected Friend ReadOnly Property DownArrow As DevExpress.Utils.Svg.SvgImage
        Get
            If Object.Equals(_DownArrow, Nothing) Then _DownArrow = DevExpress.Images.ImageResourceCache.Default.GetSvgImageById("arrowdown")
            Return _DownArrow
        End Get
    End Property


    Protected Friend ReadOnly Property Sunny As DevExpress.Utils.Svg.SvgImage
        Get
            If Object.Equals(_Sunny, Nothing) Then _Sunny = DevExpress.Images.ImageResourceCache.Default.GetSvgImageById("Weather_Sunny")
            Return _Sunny
        End Get
    End Property

#End Region

#Region "Map"

    ''' <summary>
    ''' Keeps the map and follows its current point, so CurrentLocation always holds the last point
    ''' the map reported.
    ''' </summary>
    Public Sub AttachMap(Map As oMapControl)
        _Map = Map
        AddHandler _Map.CurrentChanged, AddressOf OnCurrentChanged
    End Sub

    Protected Friend CurrentLocation As DX.XtraMap.GeoPoint
    Public Sub OnCurrentChanged(e As DX.XtraMap.GeoPoint)
        CurrentLocation = e
    End Sub

    Protected Friend ReadOnly Property Map As oMapControl
        Get
            Return _Map
        End Get
    End Property


#End Region

#Region "Methods"


    ''' <summary>
    ''' Returns the top-left of the laid-out item at the given group, row, column and sub-column, or
    ''' Point.Empty when either the group or the item has no view info yet.
    ''' </summary>
    Protected Friend Function GetItemLocation(tileControl As TileControl, groupIndex As Integer, row As Integer, column As Integer, subColumn As Integer) As Point
        Dim groupViewInfo As TileGroupViewInfo = DirectCast(tileControl, ITileControl).ViewInfo.Groups(groupIndex)
        If groupViewInfo Is Nothing Then Return Point.Empty
        Dim itemViewInfo As TileItemViewInfo = groupViewInfo.Items.GetItem(row, column, subColumn)
        If itemViewInfo Is Nothing Then Return Point.Empty
        Return itemViewInfo.Bounds.Location
    End Function


    Public Sub Initialize(Optional Orientation As Windows.Forms.Orientation = Windows.Forms.Orientation.Horizontal)
        Dim _Day As Date = Nothing
        ' The selected day is read before restyling so that InitGroup can select the same day
        ' again afterwards.
        If Not Equals(SelectedItem, Nothing) Then _Day = CType(SelectedItem, AppSum).Day

        AllowDrag = False
        ItemSize = 80
        IndentBetweenItems = 8
        Padding = New Windows.Forms.Padding(2)

        Me.Orientation = Orientation
        ItemCheckMode = TileItemCheckMode.None
        AllowSelectedItem = True
        ScrollMode = TileControlScrollMode.ScrollButtons

        ShowGroupText = False
        WideTileWidth = 160
        ItemPadding = New Windows.Forms.Padding(2)
        SelectionBorderWidth = 2
        SelectionColor = System.Drawing.Color.OrangeRed
        DropDownOptions.AutoHeight = DefaultBoolean.True
        With AppearanceItem
            With .Normal
                .BackColor = System.Drawing.Color.Transparent
                .TextOptions.WordWrap = WordWrap.Wrap
                .TextOptions.Trimming = Trimming.EllipsisCharacter
                .Options.UseTextOptions = True
            End With
            With .Selected
                .BackColor = System.Drawing.Color.FromArgb(80, System.Drawing.Color.WhiteSmoke)
                .TextOptions.WordWrap = WordWrap.Wrap
                .TextOptions.Trimming = Trimming.EllipsisCharacter
                .Options.UseTextOptions = True
            End With
        End With

        ' Horizontal strips align tiles at the left edge and centre them vertically, while
        ' vertical strips centre them horizontally and start at the top.
        Select Case Orientation
            Case Windows.Forms.Orientation.Horizontal
                HorizontalContentAlignment = HorzAlignment.Near
                VerticalContentAlignment = VertAlignment.Center
            Case Windows.Forms.Orientation.Vertical
                HorizontalContentAlignment = HorzAlignment.Center
                VerticalContentAlignment = VertAlignment.Top
        End Select
        InitGroup(_Day)
    End Sub

    Private Function InitGroup(Current As Date) As Boolean
        Groups.Add(Group)
        ' Badges belong to the tiles that are about to be cleared, so the parent's adorner
        ' elements are dropped first.
        CType(Parent, uc_CallCenter).AdornerUIManager.Elements.Clear()
        Group.Items.Clear()

        Dim _WeekDays = {DayOfWeek.Monday, DayOfWeek.Tuesday, DayOfWeek.Wednesday, DayOfWeek.Thursday, DayOfWeek.Friday, DayOfWeek.Saturday, DayOfWeek.Sunday}.ToList
        Dim _WD = (From x In Days Select x.DayOfWeek).Distinct.ToList

        ' Because the list starts with all seven days, the union with appointment weekdays keeps
        ' all seven, and every date in the loop below passes the weekday test.
        _WeekDays = (_WeekDays.Union(_WD)).Distinct.ToList
        If _WeekDays.Count = 0 Then _WeekDays.AddRange({DayOfWeek.Monday, DayOfWeek.Tuesday, DayOfWeek.Wednesday, DayOfWeek.Thursday, DayOfWeek.Friday, DayOfWeek.Saturday, DayOfWeek.Sunday})

        ' Covers yesterday through today plus APPS_After; for example, APPS_After = 7 gives i =
        ' -1..7, which is nine tiles. Each date is wrapped in its own Try, so one failing date
        ' shows an error and the loop continues.
        For i = -1 To dbHelper.Defaults.CurrentDevice.APPS_After
            Try
                Dim _Current As Date = Date.Today.AddDays(i)
                If _WeekDays.Contains(_Current.DayOfWeek) Then AddItem(_Current)
            Catch ex As Exception
                UiHelper.ShowMessageBox("Φόρτωση ραντεβού", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Next

        Try
            ' Adds a tile for each appointment date beyond the window, because Days only returns
            ' dates later than today + APPS_After. These tiles are added without an OnUpdated
            ' handler, unlike the ones made by AddItem.
            If Not Equals(Appointments, Nothing) Then
                For Each i As Date In Days
                    Dim item As New AppSum(Me, i) With {
                        .ItemSize = TileBarItemSize.Wide
                    }
                    With item.AppearanceItem
                        With .Normal
                            .BackColor = System.Drawing.Color.Transparent
                        End With
                        With .Selected
                            .BackColor = System.Drawing.Color.FromArgb(99, System.Drawing.Color.WhiteSmoke)
                        End With
                    End With
                    item.UpdateTile(False)
                    Group.Items.Add(item)
                Next
            End If
        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρτωση ραντεβού", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' A Date that is Nothing equals Date.MinValue, so nothing is reselected when no tile was
        ' selected before the rebuild.
        If Current <> Nothing Then
            Dim _SelectedItem As AppSum = (From i As AppSum In Group.Items Where i.Day = Current Select i).FirstOrDefault
            If Not Equals(_SelectedItem, Nothing) Then
                SelectedItem = _SelectedItem
            End If
        End If

        Return False
    End Function

    Private Sub AppSum_OnUpdated(Sender As AppSum)
        ' Works only when the grandparent is the call-center control, the appointment grid is its
        ' current view, and the sender is the selected tile; updates from any other tile are
        ' ignored.
        If Not TypeOf Parent.Parent Is uc_CallCenter OrElse Not CType(Parent.Parent, uc_CallCenter).CurrentView Is CType(Parent.Parent, uc_CallCenter).dx_Grid_Apps OrElse Not Equals(Sender.Parent.SelectedItem, Sender) Then Return

        Sender.RefreshData()

        With CType(Parent.Parent, uc_CallCenter)
            ' The grid is bound straight to the tile's own Apps list, so it shows exactly that
            ' day's appointments after RefreshData.
            .dx_Grid_Apps.DataSource = Sender.Apps
            .dx_Grid_Apps.RefreshDataSource()
            .dx_Grid_Apps.Refresh()
        End With
    End Sub

    Protected Friend Function AddItem(Day As Date) As AppSum
        Dim item As New AppSum(Me, Day) With {
            .ItemSize = TileBarItemSize.Wide
        }
        With item.AppearanceItem
            With .Normal
                .BackColor = System.Drawing.Color.Transparent
            End With
            With .Selected
                .BackColor = System.Drawing.Color.FromArgb(99, System.Drawing.Color.WhiteSmoke)
            End With
        End With

        ' BeginUpdate/EndUpdate batch the layout change for the added tile. UpdateTile runs only
        ' once the tile is in the group.
        BeginUpdate()

        Group.Items.Add(item)
        AddHandler item.OnUpdated, AddressOf AppSum_OnUpdated
        EndUpdate()

        item.UpdateTile(False)
        Return item
    End Function

    Private ReadOnly Property Days As List(Of Date)
        Get
            ' Returns distinct DoDate values later than today + APPS_After, sorted ascending; for
            ' example, with APPS_After = 7, only dates after today + 7 days are returned.
            Dim _Dates = (From x In uow.Query(Of Appointment)() Where x.DoDate.Date > Date.Today.Date.AddDays(dbHelper.Defaults.CurrentDevice.APPS_After) Select x.DoDate).Distinct
            Return (From z In _Dates Order By z).ToList
        End Get
    End Property

    Public Sub RefreshTiles()
        ' Each tile refreshes inside its own Try with the exception discarded, so one failing tile
        ' does not stop the rest from refreshing.
        For Each _Item As AppSum In Group.Items
            Try
                _Item.UpdateTile(False)
            Catch ex As Exception

            End Try

        Next
    End Sub

    Protected Friend ReadOnly Property Appointments As List(Of Dat.Appointment)
        Get
            ' Flattens the Apps lists of every tile in the first group into a single list.
            Return Groups(0).Items.SelectMany(Function(x) From y In CType(x, AppSum).Apps Select y).ToList
        End Get
    End Property

    ''' <summary>
    ''' Backing fields for the lazily filled properties above.
    ''' </summary>
    Private _uow As oUnitOfWork
    Private _Map As oMapControl
    Private _UpArrow As DevExpress.Utils.Svg.SvgImage
    Private _DownArrow As DevExpress.Utils.Svg.SvgImage


    Private _Sunny As DevExpress.Utils.Svg.SvgImage

    Private _Group As TileBarGroup
    ''' <summary>
    ''' The same group instance is kept for the control's lifetime; InitGroup clears its items
    ''' instead of replacing it.
    ''' </summary>
    Private ReadOnly Property Group As TileBarGroup
        Get
            If Equals(_Group, Nothing) Then _Group = New TileBarGroup With {
                .Name = "MainGroup"
            }
            Return _Group
        End Get
    End Property

    Private _CurrentContact As Dat.Customer
    Public Property CurrentContact As Dat.Customer
        Get
            Return _CurrentContact
        End Get
        Set(value As Dat.Customer)
            _CurrentContact = value

            ' Setting a contact redraws every tile; setting Nothing only clears the field and
            ' leaves the tiles as they are.
            If Not Equals(value, Nothing) Then
                For Each x As AppSum In Group.Items
                    x.UpdateTile(False)
                Next
            End If
        End Set
    End Property

    Private _Plans As List(Of Dat.RoutePlan)
    Protected Friend ReadOnly Property Plans As List(Of Dat.RoutePlan)
        Get
            ' Loaded once through the shared unit of work and then cached, so plans enabled later
            ' appear only in a new control.
            If [Object].Equals(_Plans, Nothing) Then _Plans = (From p In New XPQuery(Of Dat.RoutePlan)(uow) Where p.ENABLED = True Select p).ToList
            Return _Plans
        End Get
    End Property

    Private _ZeroPlan As Dat.RoutePlan
    Protected Friend ReadOnly Property ZeroPlan As Dat.RoutePlan
        Get
            ' Looks only among enabled plans, so the plan with the default OID is found only if it
            ' is itself enabled.
            If [Object].Equals(_ZeroPlan, Nothing) Then _ZeroPlan = (From p In Plans Where p.OID = Nothing Select p).FirstOrDefault
            Return _ZeroPlan
        End Get
    End Property

    Private _HourGroups As List(Of Dat.HourGroup)
    Protected Friend ReadOnly Property HourGroups As List(Of Dat.HourGroup)
        Get
            ' Unlike Plans, the query also admits the group with the default OID even when it is
            ' disabled, so ZeroGroup can still find it.
            If [Object].Equals(_HourGroups, Nothing) Then _HourGroups = (From p In New XPQuery(Of Dat.HourGroup)(uow) Where p.ENABLED = True OrElse p.OID = Nothing Select p).ToList
            Return _HourGroups
        End Get
    End Property

    Private _ZeroGroup As Dat.HourGroup
    Protected Friend ReadOnly Property ZeroGroup As Dat.HourGroup
        Get
            If [Object].Equals(_ZeroGroup, Nothing) Then _ZeroGroup = (From g In HourGroups Where g.OID = Nothing Select g).FirstOrDefault
            Return _ZeroGroup
        End Get
    End Property

    Private _History As HistoryPage
    Protected Friend ReadOnly Property History As HistoryPage
        Get
            If _History Is Nothing Then
                ' Created once with an empty title and Guid.Empty, and placed in the view's
                ' "CallCenter" content container.
                _History = New HistoryPage(UiHelper.Manager, "", Guid.Empty) With {.Parent = UiHelper.View.ContentContainers("CallCenter")}
            End If

            Return _History
        End Get
    End Property

    Private Sub AppSums_Click(sender As Object, e As EventArgs) Handles Me.Click
        ' Hit-tests the cursor in client coordinates; clicks on the scroll arrows return at once.
        Dim _HI = CalcHitInfo(PointToClient(MousePosition))
        If _HI.InBackArrow Or _HI.InForwardArrow Then

            Return
        End If
    End Sub

    Private Sub AdornerUIManager_CustomDrawBadge(sender As Object, e As DevExpress.Utils.VisualEffects.BadgeCustomDrawEventArgs)
        ' Marking the event handled skips the default badge drawing, so tiles scrolled above the
        ' top edge (negative Y) show no badge.
        If CType(e.Badge.TargetElement, TileItem).ItemInfo.OuterBounds.Y < 0 Then e.Handled = True
    End Sub

    Protected Friend ReadOnly Property AllAreas As List(Of Dat.Region)
        Get
            Dim _Result As List(Of Dat.Region) = New List(Of Dat.Region)
            ' Gathers each tile's region list. The result keeps the first-seen order and holds
            ' each region once.
            Dim _Areas = (From t In Group.Items Select CType(t, AppSum).Areas)

            For Each _AreaList In _Areas
                For Each _Item In _AreaList
                    If Not _Result.Contains(_Item) Then _Result.Add(_Item)
                Next
            Next

            Return _Result.Distinct.ToList
        End Get
    End Property

    Public Async Sub UpdateTimers(sec As Integer)
        With dbHelper.Defaults.CurrentDevice
            ' Zero seconds turns auto-refresh off and stores 1 as the time; for example, sec = 15
            ' stores AutoRefresh True and RefreshTime 15. Values must fit in a Short for CShort to
            ' succeed.
            .APPS_AutoRefresh = Not sec = 0
            .APPS_RefreshTime = CShort(IIf(sec = 0, 1, sec))
            CType(.Session, UnitOfWork).CommitChanges()
        End With

        ' Restarts the tiles in day order and waits 200 ms between them, so their timers tick at
        ' offset times. The method is Async Sub, so callers return before the loop ends.
        For Each _Item As AppSum In (From tx As DevExpress.XtraEditors.ITileItem In Group.Items Order By CType(tx, AppSum).Day)
            _Item.DataTimer.Enabled = False
            Await System.Threading.Tasks.Task.Delay(200)
            ' Converts seconds to milliseconds, so 15 becomes 15000, and a stored 0 falls back to
            ' 30000. With auto-refresh off, the interval is set but the timer stays disabled.
            _Item.DataTimer.Interval = CInt(IIf(dbHelper.Defaults.CurrentDevice.APPS_RefreshTime = 0, 30000, dbHelper.Defaults.CurrentDevice.APPS_RefreshTime * 1000))
            _Item.DataTimer.Enabled = dbHelper.Defaults.CurrentDevice.APPS_AutoRefresh
        Next

    End Sub

#End Region

End Class
