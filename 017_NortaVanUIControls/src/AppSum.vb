' Represents one calendar day as a tile-bar item. It counts that day's appointments through a
' lazily built XPO collection, filtered by the date and by the parent AppSums criteria, and shows
' the count, the hour window, receipts and deliveries as elements of a summary frame. Tiles for
' past dates get a drop-down with a date navigator bound to a hidden scheduler; committing a date
' there repoints the tile to that day. Tiles for today or later add refresh and updated frames and
' a delayed Windows Forms timer whose ticks compare the cached appointments with the database and,
' on a difference, reload, repaint and raise OnUpdated. Schema, images, criteria, plans, zero
' objects and the map all come from Parent, which must be set before any frame or element property
' is first read.
Imports DevExpress.Data.Filtering
Imports DevExpress.Map
Imports DevExpress.Mvvm
Imports DevExpress.Mvvm.UI
Imports DevExpress.Utils
Imports DevExpress.Utils.Extensions
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.TileControlConstants
Imports DevExpress.XtraMap
Imports DevExpress.XtraScheduler
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler.dbHelper
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Utils.MyData
Imports NortaVan.Utils.Viva
Imports Appointment = NortaVan.Data.PersistentObjects.Model.Appointment

Public Class AppSum
    Inherits TileBarItem


    ''' <summary>
    ''' Raised only from timer_Tick, and only after a tick found a difference between the cached
    ''' appointments and the database; the sender is this tile.
    ''' </summary>
    Public Event OnUpdated(Sender As AppSum)
    ''' <summary>
    ''' The owning AppSums. Element properties read its TileSchema, arrows and SvgImageCollection,
    ''' and BaseControl climbs two more Parent levels from it, so it is assigned in the constructor
    ''' before the first frame is built.
    ''' </summary>
    Protected Friend Parent As AppSums

    ''' <summary>
    ''' Scheduler, Navigator and Storage are created only for tiles whose day is before today at
    ''' construction; for other tiles they stay Nothing, and the handlers that use them are never
    ''' attached.
    ''' </summary>
    Protected Scheduler As SchedulerControl
    Protected Navigator As DateNavigator
    Protected Storage As SchedulerStorage
    Private _uow As Data.BaseObjects.oUnitOfWork
    ''' <summary>
    ''' Creates one unit of work on first read and keeps it. timer_Tick clears _uow, so the next
    ''' read opens a fresh one and Apps loads from a new session instead of one holding earlier
    ''' objects.
    ''' </summary>
    Private ReadOnly Property uow As Data.BaseObjects.oUnitOfWork
        Get
            If Object.Equals(_uow, Nothing) Then _uow = New Data.BaseObjects.oUnitOfWork
            Return _uow
        End Get
    End Property
    ''' <summary>
    ''' The date this tile stands for. It is set by the constructor and changed afterwards only by
    ''' Navigator_DateTimeCommit.
    ''' </summary>
    Private _Day As Date
    Private WithEvents _timer As Timer

    Private WithEvents _ooo As TileBarDropDownContainer
    Private _FrameSummary As TileItemFrame, _elm_Day As TileItemElement, _elm_DayMonth As TileItemElement, _elm_Hours As TileItemElement, _elm_Apps As TileItemElement, _elm_Avg As TileItemElement,
            _elm_NextDayIcon As TileItemElement, _elm_Inbox As TileItemElement, _elm_Outbox As TileItemElement, _elm_Weather As TileItemElement,
            _FrameRefresh As TileItemFrame, _elm_Refreshing As TileItemElement, _FrameUpdated As TileItemFrame, _elm_Updated As TileItemElement
    ''' <summary>
    ''' Base font for the tile. Each element builds a new Font from this family with a size offset,
    ''' e.g. base size plus 12 for the appointment count and minus 2 for elm_Avg.
    ''' </summary>
    Private f As System.Drawing.Font = AppearanceObject.DefaultFont
    ''' <summary>
    ''' Indexed by NextDayColor with the distance from the selected tile minus one, so one tile
    ''' ahead gets Red and five tiles ahead gets Black.
    ''' </summary>
    Protected Colours As System.Drawing.Color() = {System.Drawing.Color.Red, System.Drawing.Color.Magenta, System.Drawing.Color.Blue, System.Drawing.Color.Green, System.Drawing.Color.Black, System.Drawing.Color.Yellow}

    Public Sub New(parent As AppSums, Day As Date)
        MyBase.New()


        _Day = Day
        ' The 200x250 container is created for every tile but becomes the drop-down only in the
        ' past-day branch below.
        Dim ooo As New TileBarDropDownContainer With {.Size = New System.Drawing.Size(200, 250)}

        ' Me.Day reads the _Day just assigned. Tiles for today or later get no drop-down,
        ' scheduler or navigator.
        If (Me.Day < Today) Then
            ShowDropDownButton = DevExpress.Utils.DefaultBoolean.True
            DropDownControl = ooo
            DropDownOptions.CloseOnOuterClick = DevExpress.Utils.DefaultBoolean.True

            Scheduler = New SchedulerControl
            Storage = New SchedulerStorage

            ' These mapping names match the anonymous rows built in PopUp_VisibleChanged (OID,
            ' Start, Finish); a rename on either side leaves the storage empty.
            With Storage.Appointments.Mappings
                .Start = "Start"
                .End = "Finish"
                .AppointmentId = "OID"
            End With

            ' The scheduler stays invisible; it exists only as the data source the navigator reads
            ' to mark dates that have appointments.
            With Scheduler
                .Dock = DockStyle.Fill
                .Visible = False
                .DataStorage = Storage
                ' Temporary range up to yesterday; PopUp_VisibleChanged narrows its start to the
                ' earliest date the query returns.
                .LimitInterval = New TimeInterval(New Date(2000, 1, 1), Today.AddDays(-1))
            End With

            Navigator = New DateNavigator
            With Navigator
                .ColumnCount = 7
                .Dock = DockStyle.Fill

                ' Capping the navigator at yesterday keeps every selectable date in the past,
                ' matching the scheduler limit above.
                .MaxValue = Today.AddDays(-1)
                .ShowTodayButton = False
                .ShowHeader = True
                .InactiveDaysVisibility = DevExpress.XtraEditors.Controls.CalendarInactiveDaysVisibility.Visible
                .RowCount = 1
                .ShowWeekNumbers = False
                .SelectionMode = DevExpress.XtraEditors.Repository.CalendarSelectionMode.Single
                .SelectionBehavior = DevExpress.XtraEditors.Controls.CalendarSelectionBehavior.Simple
                .SchedulerControl = Scheduler
            End With

            ' Navigator_DateTimeCommit repoints the tile, and PopUp_VisibleChanged loads the
            ' scheduler data the first time the drop-down is shown.
            AddHandler Navigator.DateTimeCommit, AddressOf Navigator_DateTimeCommit
            AddHandler ooo.VisibleChanged, AddressOf PopUp_VisibleChanged
            DropDownControl.Controls.Add(Scheduler)
            DropDownControl.Controls.Add(Navigator)
            ' Both controls are docked to fill; sending the hidden scheduler to the back keeps the
            ' navigator in front in the container's z-order.
            Scheduler.SendToBack()
        End If


        ' Initial look only; UpdateTile replaces these colours with grey or orange depending on
        ' the hour group.
        With AppearanceItem
            .Normal.BackColor = System.Drawing.Color.Transparent
            .Selected.BackColor = System.Drawing.Color.FromArgb(99, System.Drawing.Color.WhiteSmoke)
        End With
        ' With up to three frames added, animation is turned off so the tile does not cycle frames
        ' by itself. timer_Tick switches frames explicitly with SetContent.
        AllowAnimation = False
        StopAnimation()
        FreeContentAnimationTimer()
        ' Must come before FrameSummary is read on the next line: elm_Inbox and elm_Outbox read
        ' Parent.TileSchema and the parent's arrow images while they are built.
        Me.Parent = parent

        Frames.Add(FrameSummary)
        ' Only today-or-later tiles get the refresh and updated frames and the timer, because only
        ' they are polled for changes.
        If (Day >= Today) Then
            Frames.Add(FrameRefresh)
            Frames.Add(FrameUpdated)

            ' InitializeTimer is an Async Sub, so the constructor returns before its staggered
            ' delay ends and the timer is enabled later.
            InitializeTimer()
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when the committed date equals the current one. Otherwise it drops the cached
    ''' collection so Apps is rebuilt with a Criteria on the new _Day, and writes the label with the
    ''' year (the initial label has none). It then refreshes the tile with UpdateTile(True) and
    ''' raises an item click inside a parent layout suspension.
    ''' </summary>
    Private Sub Navigator_DateTimeCommit(sender As Object, e As EventArgs)
        If Not _Day = DirectCast(sender, DateNavigator).DateTime Then
            Parent.SuspendLayout()
            _Apps = Nothing
            _Day = DirectCast(sender, DateNavigator).DateTime
            elm_DayMonth.Text = String.Format("{0:ddd dd MMM yyyy}", _Day)
            UpdateTile(True)
            MyBase.PerformItemClick()
            ' Clearing the selection first makes the next assignment a real change even when this
            ' tile was already selected, so the parent reacts to the new day.
            Parent.SelectedItem = Nothing
            Parent.SelectedItem = Me
            Parent.ResumeLayout()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every visibility change but loads only when the popup becomes visible and the
    ''' storage has no data source yet. It uses its own unit of work from dbHelper, disposed at the
    ''' end of the Using block.
    ''' </summary>
    Private Sub PopUp_VisibleChanged(sender As Object, e As EventArgs)
        If DirectCast(sender, TileBarDropDownContainer).Visible Then
            If Object.Equals(Storage.Appointments.DataSource, Nothing) Then
                Using uow As Data.BaseObjects.oUnitOfWork = Data.Controler.dbHelper.NewUnitOfWork
                    ' One row per DoDate, from appointments joined through AppDocuments and
                    ' AppTypes to Invoices, with optional Outgoings and Incomings. Only the first
                    ' column, the date, is used below.
                    Dim sSQL As String = "SELECT        Appointments.DoDate, COUNT(DISTINCT Appointments.OID) AS Apps, COUNT(DISTINCT Incomings.Receipt) AS Receipts, COUNT(DISTINCT Outgoings.Delivery) AS Deliveries, COUNT(Incomings.Carpet) AS [In], 
                                     COUNT(Outgoings.Carpet) AS Out
                                     FROM Appointments INNER JOIN
                                                             AppDocuments ON Appointments.OID = AppDocuments.Appointment INNER JOIN
                                                             AppTypes ON AppDocuments.Type = AppTypes.OID INNER JOIN
                                                             Invoices ON AppDocuments.[Document] = Invoices.OID LEFT OUTER JOIN
                                                             Outgoings ON Invoices.OID = Outgoings.Delivery LEFT OUTER JOIN
                                                             Incomings ON Invoices.OID = Incomings.Receipt
                                     GROUP BY Appointments.DoDate
                                     ORDER BY Appointments.DoDate DESC"

                    Dim result = uow.ExecuteQuery(sSQL)
                    ' On an empty result the data source stays Nothing, so the query runs again
                    ' the next time the popup opens.
                    If result.ResultSet(0).Rows.Count > 0 Then
                        ' Each date becomes a zero-length appointment with a new Guid id (Start =
                        ' Finish = DoDate), enough for the navigator to mark that day.
                        Dim tbl = result.ResultSet(0).Rows.Select(Function(o) New With {.OID = Guid.NewGuid, .Start = o.Values(0), .Finish = o.Values(0)})
                        Storage.Appointments.DataSource = tbl.ToList
                        ' tbl is a deferred Select, so Min enumerates the rows again; it only
                        ' needs the dates. The scheduler range then runs from the earliest
                        ' returned date to yesterday.
                        Scheduler.LimitInterval = New TimeInterval(tbl.Min(Function(x) x.Start), Today.AddDays(-1))
                    End If
                End Using
                ' Reloads storage and scheduler so the navigator shows the newly assigned rows.
                Storage.RefreshData()
                Scheduler.RefreshData()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Device setting read once by InitializeTimer. timer_Tick reads
    ''' Defaults.CurrentDevice.APPS_AutoRefresh directly on each tick.
    ''' </summary>
    Private ReadOnly Property AutoRefresh As Boolean
        Get
            Return Defaults.CurrentDevice.APPS_AutoRefresh
        End Get
    End Property
    ''' <summary>
    ''' Builds the timer disabled on first read and attaches timer_Tick exactly once. The interval
    ''' is RefreshEvery seconds, e.g. 60 gives 60000 ms. InitializeTimer enables it.
    ''' </summary>
    Protected Friend ReadOnly Property DataTimer As Timer
        Get
            If Object.Equals(_timer, Nothing) Then
                _timer = New System.Windows.Forms.Timer With {.Interval = RefreshEvery * 1000, .Enabled = False}
                AddHandler _timer.Tick, AddressOf timer_Tick
            End If
            Return _timer
        End Get
    End Property
    Public ReadOnly Property Map As oMapControl
        Get
            Return Parent.Map
        End Get
    End Property

    ''' <summary>
    ''' Goes up three Parent levels and casts with DirectCast, so it throws InvalidCastException if
    ''' that ancestor is not a uc_CallCenter.
    ''' </summary>
    Private ReadOnly Property BaseControl As uc_CallCenter
        Get
            Return DirectCast(Parent.Parent.Parent, uc_CallCenter)
        End Get
    End Property
    ''' <summary>
    ''' Uses the device refresh time when it is positive and 60 seconds otherwise: a setting of 30
    ''' gives 30 and 0 gives 60. IIf returns Object, which is converted to Short on return.
    ''' </summary>
    Private ReadOnly Property RefreshEvery As Short
        Get
            Return IIf((Defaults.CurrentDevice.APPS_RefreshTime) > 0, Defaults.CurrentDevice.APPS_RefreshTime, 60)
        End Get
    End Property


    ''' <summary>
    ''' Whole days from today plus one: today gives 1, tomorrow gives 2. InitializeTimer uses it as
    ''' a delay in seconds so later tiles start polling later.
    ''' </summary>
    Private ReadOnly Property DaysFromToday As Integer
        Get
            Return CInt((Day - Today).TotalDays + 1)
        End Get
    End Property

    ''' <summary>
    ''' Reading each element property here builds that element on first use. The order of addition
    ''' is the order of the elements in the frame.
    ''' </summary>
    Private ReadOnly Property FrameSummary As TileItemFrame
        Get
            If Object.Equals(_FrameSummary, Nothing) Then
                _FrameSummary = New TileItemFrame
                With _FrameSummary
                    .Elements.Add(elm_Apps)
                    .Elements.Add(elm_DayMonth)
                    .Elements.Add(elm_Hours)
                    .Elements.Add(elm_NextDayIcon)
                    .Elements.Add(elm_Inbox)
                    .Elements.Add(elm_Outbox)
                    .Elements.Add(elm_Weather)
                End With
            End If
            Return _FrameSummary
        End Get
    End Property

    ''' <summary>
    ''' Fixed 120x20 box at the top left, trimmed with an ellipsis. The text is set once to weekday,
    ''' day and month; Navigator_DateTimeCommit later rewrites it with the year.
    ''' </summary>
    Private ReadOnly Property elm_DayMonth As TileItemElement
        Get
            If _elm_DayMonth Is Nothing Then
                _elm_DayMonth = New TileItemElement
                With _elm_DayMonth
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    .MaxWidth = 120
                    .Height = 20
                    .Width = 120
                    With .Appearance
                        With .Normal
                            .Font = New System.Drawing.Font(f.FontFamily.Name, f.Size)
                            .TextOptions.HAlignment = HorzAlignment.Near
                            .TextOptions.WordWrap = WordWrap.Default
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .Options.UseTextOptions = True
                            .Options.UseFont = True
                        End With
                        With .Selected
                            .Font = New System.Drawing.Font(f.FontFamily.Name, f.Size)
                            .TextOptions.HAlignment = HorzAlignment.Near
                            .TextOptions.WordWrap = WordWrap.Default
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .Options.UseTextOptions = True
                            .Options.UseFont = True
                        End With
                    End With
                End With
                _elm_DayMonth.Text = String.Format("{0:ddd dd MMM}", _Day)
            End If
            Return _elm_DayMonth
        End Get
    End Property
    ''' <summary>
    ''' Centered large-font element (base size plus 12) whose text UpdateTile sets to the DayApps
    ''' count.
    ''' </summary>
    Private ReadOnly Property elm_Apps As TileItemElement
        Get
            If _elm_Apps Is Nothing Then
                _elm_Apps = New TileItemElement
                With _elm_Apps
                    .TextAlignment = TileItemContentAlignment.MiddleCenter
                    With .Appearance
                        With .Normal
                            .Font = New System.Drawing.Font(f.FontFamily.Name, f.Size + 12)
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .TextOptions.WordWrap = WordWrap.Default
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                        With .Selected
                            .Font = New System.Drawing.Font(f.FontFamily.Name, f.Size + 12)
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .TextOptions.WordWrap = WordWrap.Default
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                    End With
                End With
            End If
            Return _elm_Apps
        End Get
    End Property
    ''' <summary>
    ''' Bottom-centre element holding the hour window from Desc; it is blank when Desc returns
    ''' Nothing.
    ''' </summary>
    Private ReadOnly Property elm_Hours As TileItemElement
        Get
            If _elm_Hours Is Nothing Then
                _elm_Hours = New TileItemElement
                With _elm_Hours
                    .TextAlignment = TileItemContentAlignment.BottomCenter
                    With .Appearance
                        With .Normal
                            .Font = New System.Drawing.Font(f.FontFamily.Name, f.Size)
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .TextOptions.WordWrap = WordWrap.Default
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                        With .Selected
                            .Font = New System.Drawing.Font(f.FontFamily.Name, f.Size)
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .TextOptions.WordWrap = WordWrap.Default
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                    End With
                End With
            End If
            Return _elm_Hours
        End Get
    End Property
    ''' <summary>
    ''' Built on first read like the other elements, with a font two points below the base size.
    ''' </summary>
    Private ReadOnly Property elm_Avg As TileItemElement
        Get
            If _elm_Avg Is Nothing Then
                _elm_Avg = New TileItemElement
                With _elm_Avg
                    .TextAlignment = TileItemContentAlignment.MiddleLeft
                    With .Appearance
                        With .Normal
                            .Font = New System.Drawing.Font(f.FontFamily.Name, f.Size - 2)
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .TextOptions.WordWrap = WordWrap.Default
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                        With .Selected
                            .Font = New System.Drawing.Font(f.FontFamily.Name, f.Size - 2)
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .TextOptions.WordWrap = WordWrap.Default
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                    End With
                End With
            End If
            Return _elm_Avg
        End Get
    End Property
    ''' <summary>
    ''' A 24x2 strip at the bottom left whose back colour UpdateNextDayIcon sets from NextDayColor.
    ''' </summary>
    Protected Friend ReadOnly Property elm_NextDayIcon As TileItemElement
        Get
            If _elm_NextDayIcon Is Nothing Then
                _elm_NextDayIcon = New TileItemElement With {.Width = 24, .Height = 2}
                With _elm_NextDayIcon
                    .TextAlignment = TileItemContentAlignment.BottomLeft
                    With .Appearance
                        With .Normal
                            .Font = New System.Drawing.Font(f.FontFamily.Name, f.Size + 16)
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .TextOptions.WordWrap = WordWrap.Default
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                        With .Selected
                            .Font = New System.Drawing.Font(f.FontFamily.Name, f.Size + 16)
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .TextOptions.WordWrap = WordWrap.Default
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                    End With
                End With
            End If
            Return _elm_NextDayIcon
        End Get
    End Property
    ''' <summary>
    ''' Configured only for the two schemas listed. For any other Parent.TileSchema the element
    ''' stays blank, with no text, image or font. Both branches set the same down-arrow layout, and
    ''' UpdateTile writes the Receipts count into it.
    ''' </summary>
    Protected Friend ReadOnly Property elm_Inbox As TileItemElement
        Get
            If _elm_Inbox Is Nothing Then
                _elm_Inbox = New TileItemElement
                Select Case Parent.TileSchema
                    Case DayTileSchema.ApppointmentsPerType
                        With _elm_Inbox
                            .Text = "0"
                            .TextAlignment = TileItemContentAlignment.BottomLeft
                            With .ImageOptions
                                .ImageAlignment = TileItemContentAlignment.MiddleLeft
                                .ImageToTextAlignment = TileControlImageToTextAlignment.Top
                                .SvgImage = Parent.DownArrow
                                .ImageSize = New System.Drawing.Size(16, 16)
                                .ImageScaleMode = TileItemImageScaleMode.ZoomInside
                            End With
                            With .Appearance
                                With .Normal
                                    .Font = New System.Drawing.Font(f.FontFamily.Name, 10)
                                End With
                            End With
                        End With

                    Case DayTileSchema.AppointmentsPerStatus
                        With _elm_Inbox
                            .Text = "0"
                            .TextAlignment = TileItemContentAlignment.BottomLeft
                            With .ImageOptions
                                .ImageAlignment = TileItemContentAlignment.MiddleLeft
                                .ImageToTextAlignment = TileControlImageToTextAlignment.Top
                                .SvgImage = Parent.DownArrow
                                .ImageSize = New System.Drawing.Size(16, 16)
                                .ImageScaleMode = TileItemImageScaleMode.ZoomInside
                            End With
                            With .Appearance
                                With .Normal
                                    .Font = New System.Drawing.Font(f.FontFamily.Name, 10)
                                End With
                            End With
                        End With
                End Select
            End If
            Return _elm_Inbox
        End Get
    End Property
    ''' <summary>
    ''' Set up the same way for every schema: up arrow on the right, with the Deliveries count
    ''' written by UpdateTile.
    ''' </summary>
    Protected Friend ReadOnly Property elm_Outbox As TileItemElement
        Get
            If _elm_Outbox Is Nothing Then
                _elm_Outbox = New TileItemElement
                With _elm_Outbox
                    .Text = "0"
                    .TextAlignment = TileItemContentAlignment.BottomRight
                    With .ImageOptions
                        .ImageAlignment = TileItemContentAlignment.MiddleRight
                        .ImageToTextAlignment = TileControlImageToTextAlignment.Right
                        .SvgImage = Parent.UpArrow
                        .ImageSize = New System.Drawing.Size(16, 16)
                        .ImageScaleMode = TileItemImageScaleMode.ZoomInside
                    End With
                    With .Appearance
                        With .Normal
                            .Font = New System.Drawing.Font(f.FontFamily.Name, 10)
                        End With
                    End With
                End With
            End If
            Return _elm_Outbox
        End Get
    End Property
    ''' <summary>
    ''' Single-element frame shown at the start of every timer tick while the tile checks for
    ''' changes.
    ''' </summary>
    Private ReadOnly Property FrameRefresh As TileItemFrame
        Get
            If Object.Equals(_FrameRefresh, Nothing) Then
                _FrameRefresh = New TileItemFrame
                With _FrameRefresh
                    .Elements.Add(elm_Refreshing)
                End With
            End If
            Return _FrameRefresh
        End Get
    End Property
    ''' <summary>
    ''' Takes image 0 of the parent's SvgImageCollection, so that collection must hold at least one
    ''' image before today-or-later tiles are built. The fixed text is shown beside the image.
    ''' </summary>
    Private ReadOnly Property elm_Refreshing As TileItemElement
        Get
            If _elm_Refreshing Is Nothing Then
                _elm_Refreshing = New TileItemElement
                With _elm_Refreshing
                    .TextAlignment = TileItemContentAlignment.MiddleCenter
                    .MaxWidth = 120
                    .Height = 20
                    .Width = 120
                    With .ImageOptions
                        .SvgImage = Parent.SvgImageCollection.Item(0)
                        .ImageAlignment = TileItemContentAlignment.MiddleCenter
                        .SvgImageSize = New System.Drawing.Size(42, 42)
                        .ImageToTextAlignment = TileControlImageToTextAlignment.Left
                    End With
                    With .Appearance
                        With .Normal
                            .Font = New System.Drawing.Font(f.FontFamily.Name, f.Size)
                            .TextOptions.HAlignment = HorzAlignment.Center
                            .TextOptions.WordWrap = WordWrap.Default
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .Options.UseTextOptions = True
                            .Options.UseFont = True
                        End With
                        With .Selected
                            .Font = New System.Drawing.Font(f.FontFamily.Name, f.Size)
                            .TextOptions.HAlignment = HorzAlignment.Center
                            .TextOptions.WordWrap = WordWrap.Default
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .Options.UseTextOptions = True
                            .Options.UseFont = True
                        End With
                    End With
                End With
                _elm_Refreshing.Text = "Συγχρονισμός"
            End If
            Return _elm_Refreshing
        End Get
    End Property
    ''' <summary>
    ''' Single-element frame shown when a tick finds changed appointments.
    ''' </summary>
    Private ReadOnly Property FrameUpdated As TileItemFrame
        Get
            If Object.Equals(_FrameUpdated, Nothing) Then
                _FrameUpdated = New TileItemFrame
                With _FrameUpdated
                    .Elements.Add(elm_Updated)
                End With
            End If
            Return _FrameUpdated
        End Get
    End Property
    ''' <summary>
    ''' Takes image 1 of the parent's SvgImageCollection, so the collection needs at least two
    ''' images.
    ''' </summary>
    Private ReadOnly Property elm_Updated As TileItemElement
        Get
            If _elm_Updated Is Nothing Then
                _elm_Updated = New TileItemElement
                With _elm_Updated
                    .TextAlignment = TileItemContentAlignment.MiddleCenter
                    .MaxWidth = 120
                    .Height = 20
                    .Width = 120
                    With .ImageOptions
                        .SvgImage = Parent.SvgImageCollection.Item(1)
                        .ImageAlignment = TileItemContentAlignment.MiddleCenter
                        .SvgImageSize = New System.Drawing.Size(42, 42)
                        .ImageToTextAlignment = TileControlImageToTextAlignment.Left
                    End With
                    With .Appearance
                        With .Normal
                            .Font = New System.Drawing.Font(f.FontFamily.Name, f.Size)
                            .TextOptions.HAlignment = HorzAlignment.Center
                            .TextOptions.WordWrap = WordWrap.Default
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .Options.UseTextOptions = True
                            .Options.UseFont = True
                        End With
                        With .Selected
                            .Font = New System.Drawing.Font(f.FontFamily.Name, f.Size)
                            .TextOptions.HAlignment = HorzAlignment.Center
                            .TextOptions.WordWrap = WordWrap.Default
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .Options.UseTextOptions = True
                            .Options.UseFont = True
                        End With
                    End With
                End With
                _elm_Updated.Text = "Ενημερώθηκε"
            End If
            Return _elm_Updated
        End Get
    End Property
    ''' <summary>
    ''' Starts with empty text and no image. Only the alignment and the 18x18 image box are set
    ''' here.
    ''' </summary>
    Protected Friend ReadOnly Property elm_Weather As TileItemElement
        Get
            If _elm_Weather Is Nothing Then
                _elm_Weather = New TileItemElement
                With _elm_Weather
                    .Text = ""
                    .TextAlignment = TileItemContentAlignment.BottomRight
                    With .ImageOptions
                        .ImageAlignment = TileItemContentAlignment.BottomRight
                        .ImageToTextAlignment = TileControlImageToTextAlignment.Right
                        .ImageSize = New System.Drawing.Size(18, 18)
                        .ImageScaleMode = TileItemImageScaleMode.ZoomInside
                    End With
                    With .Appearance
                        With .Normal
                            .Font = New System.Drawing.Font(f.FontFamily.Name, 10)
                        End With
                    End With
                End With
            End If
            Return _elm_Weather
        End Get
    End Property
    ''' <summary>
    ''' Compares positions in the parent's first group. Example: the selected tile at index 2 and
    ''' this tile at index 4 give iPlus 2 and Colours(1), Magenta. Tiles at or before the selection,
    ''' or more than five ahead, get Transparent. With no selection IndexOf returns -1, so the tile
    ''' at index 0 gets Red.
    ''' </summary>
    Private ReadOnly Property NextDayColor As System.Drawing.Color
        Get
            Dim iMe As Integer = Parent.Groups.Item(0).Items.IndexOf(Parent.SelectedItem)
            Dim iThis As Integer = Parent.Groups.Item(0).Items.IndexOf(Me)
            If iThis <= iMe Then
                Return System.Drawing.Color.Transparent
            Else
                Dim iPlus As Integer = iThis - iMe
                If iPlus <= 5 Then
                    Return Colours(iPlus - 1)
                Else
                    Return System.Drawing.Color.Transparent
                End If
            End If
        End Get
    End Property
    Private ReadOnly Property Items As Integer
        Get
            Return 0
        End Get
    End Property
    Public ReadOnly Property Day As Date
        Get
            Return _Day
        End Get
    End Property

    ''' <summary>
    ''' Date equality on DoDate, combined with Parent.Criteria when one is set. It is evaluated only
    ''' when Apps is rebuilt, so a changed parent criteria takes effect after RefreshData or after
    ''' _Apps is cleared.
    ''' </summary>
    Private ReadOnly Property Criteria As CriteriaOperator
        Get
            Dim op As CriteriaOperator = New BinaryOperator("DoDate", _Day)
            If Not Object.Equals(Parent.Criteria, Nothing) Then
                Return CriteriaOperator.And(op, Parent.Criteria)
            Else
                Return op
            End If
        End Get
    End Property

    Private _Apps As XPCollection(Of Appointment)

    ''' <summary>
    ''' Built on first read from the shared unit of work and Criteria, then cached until
    ''' RefreshData, Navigator_DateTimeCommit or timer_Tick clears _Apps.
    ''' </summary>
    Protected Friend ReadOnly Property Apps As XPCollection(Of Appointment)
        Get
            If Object.Equals(_Apps, Nothing) Then
                _Apps = New XPCollection(Of Appointment)(uow, Criteria)
            End If
            Return _Apps
        End Get
    End Property
    ''' <summary>
    ''' Clears the cache so Apps builds a new collection with the current criteria, then Reload
    ''' forces that collection to load now.
    ''' </summary>
    Protected Friend Sub RefreshData()
        _Apps = Nothing
        Apps.Reload()
    End Sub

    ''' <summary>
    ''' Appointments for this day whose customer latitude is not the string "0" and which are not
    ''' canceled, sorted by region description. Every such appointment needs a Customer with a
    ''' Region, or the ordering throws. timer_Tick feeds this list to the map's appointments layer.
    ''' </summary>
    Protected Friend ReadOnly Property Geocoded As List(Of Appointment)
        Get
            Return Apps.Where(Function(x) x.DoDate = Day AndAlso Not x.Customer.Lat = "0" AndAlso Not x.Canceled).OrderBy(Function(s) s.Customer.Region.DESCRIPTION).ToList
        End Get
    End Property
    ''' <summary>
    ''' Counts loaded appointments that are neither deleted nor canceled; UpdateTile shows this
    ''' number as the main figure.
    ''' </summary>
    Private ReadOnly Property DayApps(Optional UpdateData As Boolean = False) As Integer
        Get
            Return Apps.Where(Function(a) Not a.IsDeleted AndAlso Not a.Canceled).Count
        End Get
    End Property
    Protected Friend ReadOnly Property AppsPerRegion As Dictionary(Of Integer, Integer)
        Get
            Return New Dictionary(Of Integer, Integer)
        End Get
    End Property
    ''' <summary>
    ''' One region per loaded appointment, so a region repeats once for each appointment in it.
    ''' </summary>
    Protected Friend ReadOnly Property Areas As List(Of Region)
        Get
            Return Apps.Select(Function(x) x.Customer.Region).ToList
        End Get
    End Property
    ''' <summary>
    ''' True when any loaded appointment has unsaved changes, or when the database and the cached
    ''' ids differ in either direction. Or does not short-circuit, so both Added and Removed run
    ''' their database query on every call.
    ''' </summary>
    Private ReadOnly Property Changed As Boolean
        Get
            Return Not Apps.Where(Function(x) x.IsChanged).Count = 0 Or Added Or Removed
        End Get
    End Property
    Private _View As XPView
    Private _ViewCriteria As CriteriaOperator
    ''' <summary>
    ''' Built on first read with ViewCriteria and two columns, OID and Changed, on the shared unit
    ''' of work.
    ''' </summary>
    Private ReadOnly Property View As XPView
        Get
            If Object.Equals(_View, Nothing) Then
                _View = New XPView(uow, GetType(Appointment))
                _View.Criteria = ViewCriteria
                _View.AddProperty("OID", "OID", False)
                _View.AddProperty("Changed", "Changed", False)

            End If
            Return _View
        End Get
    End Property
    ''' <summary>
    ''' Captures Day on its first read and keeps that operator afterwards.
    ''' </summary>
    Private ReadOnly Property ViewCriteria As CriteriaOperator
        Get
            If Object.Equals(_ViewCriteria, Nothing) Then
                _ViewCriteria = New BinaryOperator("DoDate", Day)
            End If
            Return _ViewCriteria
        End Get
    End Property
    ''' <summary>
    ''' Deferred projection of the cached collection's ids; Except enumerates it afresh each time.
    ''' </summary>
    Private ReadOnly Property IDS As IEnumerable(Of Guid)
        Get
            Return Apps.Select(Function(o) o.OID)
        End Get
    End Property
    ''' <summary>
    ''' Runs a database query on every read and materializes the ids. It filters only by DoDate and
    ''' does not apply Parent.Criteria.
    ''' </summary>
    Private ReadOnly Property RIDS As IEnumerable(Of Guid)
        Get
            Return uow.Query(Of Appointment).Where(Function(c) c.DoDate = Day).Select(Function(x) x.OID).ToList()
        End Get
    End Property
    ''' <summary>
    ''' Set difference database minus cache. Example: database {A, B, C} and cache {A, B} leave {C},
    ''' so Added is True.
    ''' </summary>
    Private ReadOnly Property Added As Boolean
        Get
            Return RIDS.Except(IDS).Count <> 0
        End Get
    End Property
    ''' <summary>
    ''' Set difference cache minus database. Example: cache {A, B} and database {A} leave {B}, so
    ''' Removed is True.
    ''' </summary>
    Private ReadOnly Property Removed As Boolean
        Get
            Return IDS.Except(RIDS).Count <> 0
        End Get
    End Property

    Private _plan As RoutePlan
    ''' <summary>
    ''' Builds a new Random on each call; Next returns a value from Min up to but not including Max.
    ''' </summary>
    Function GetRandom(Min As Integer, Max As Integer) As Integer
        Dim generator As Random = New Random()
        Return generator.Next(Min, Max)
    End Function

    ''' <summary>
    ''' Counts loaded appointments that are not canceled and have a receipt; unlike DayApps it does
    ''' not check IsDeleted.
    ''' </summary>
    Private ReadOnly Property Receipts As Integer
        Get
            Return Apps.Where(Function(x) Not x.Canceled AndAlso x.HasReceipt).Count
        End Get
    End Property

    ''' <summary>
    ''' Same filter as Receipts, but for appointments that have a delivery.
    ''' </summary>
    Private ReadOnly Property Deliveries As Integer
        Get
            Return Apps.Where(Function(x) Not x.Canceled AndAlso x.HasDelivery).Count
        End Get
    End Property

    Private ReadOnly Property AppsAvg As Integer
        Get
            Return 0
        End Get
    End Property
    ''' <summary>
    ''' Uses the current culture's calendar and week rule but fixes Monday as the first day of the
    ''' week. It has no declared type, so it returns Object.
    ''' </summary>
    Private ReadOnly Property WeekOfYear
        Get
            Dim dtiCurInfo As System.Globalization.DateTimeFormatInfo = System.Globalization.DateTimeFormatInfo.CurrentInfo
            Dim calCalendar As System.Globalization.Calendar = dtiCurInfo.Calendar
            Return calCalendar.GetWeekOfYear(_Day, dtiCurInfo.CalendarWeekRule, DayOfWeek.Monday)
        End Get
    End Property

    ''' <summary>
    ''' Opens its own short-lived unit of work, so it sees database state rather than this tile's
    ''' cache. It is False when the parent has no current contact, and UpdateTile uses it for
    ''' Checked.
    ''' </summary>
    Private ReadOnly Property HasAppointment As Boolean
        Get
            Dim has As Boolean = False
            If Not Object.Equals(Parent.CurrentContact, Nothing) Then
                Using uow As New Data.BaseObjects.oUnitOfWork
                    has = uow.Query(Of Appointment).Where(Function(a) a.Customer.OID = Parent.CurrentContact.OID AndAlso a.DoDate = Day AndAlso Not a.Canceled).Count > 0
                End Using
            End If
            Return has
        End Get
    End Property

    ''' <summary>
    ''' Cached on first read: the first parent plan with a non-empty OID whose Start is on or before
    ''' Day and whose Finish is not before Day. When none matches it falls back to Parent.ZeroPlan.
    ''' </summary>
    Private ReadOnly Property Plan As RoutePlan
        Get
            If Object.Equals(_plan, Nothing) Then
                _plan = Parent.Plans.Where(Function(p) Not p.OID = Guid.Empty AndAlso p.Start <= Day AndAlso Not p.Finish < Day).FirstOrDefault
                If Object.Equals(_plan, Nothing) Then
                    _plan = Parent.ZeroPlan
                End If
            End If
            Return _plan
        End Get
    End Property

    ''' <summary>
    ''' Hit-tests the map at the parent's current location and returns the value of the Tag
    ''' attribute of the first MapPath hit. Without a map, a location or a path hit, it returns the
    ''' Polygon stored under Guid.Empty. When anything throws, for example a path without a Tag
    ''' attribute, it reports the error and returns Nothing.
    ''' </summary>
    Private ReadOnly Property Polygon As NortaVan.Data.PersistentObjects.Model.Polygon
        Get
            If Not Object.Equals(Map, Nothing) AndAlso Not Object.Equals(Parent.CurrentLocation, Nothing) Then
                Try
                    Dim hitInfo As MapHitInfo = Map.CalcHitInfo(Parent.CurrentLocation)
                    Dim ll = hitInfo.HitObjects
                    Dim path As MapPath = ll.Where(Function(o) TypeOf (o) Is MapPath).FirstOrDefault
                    If Not Object.Equals(path, Nothing) Then
                        Dim at = path.Attributes
                        Dim attr = at.Where(Function(a) a.Name = "Tag").FirstOrDefault
                        Return attr.Value
                    Else
                        Return uow.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Polygon), Guid.Empty, True)
                    End If
                Catch ex As Exception
                    UiHelper.SendError("Φόρτωση πολυγόνων", ex)
                End Try
            Else
                Return uow.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Polygon), Guid.Empty, True)
            End If
        End Get
    End Property
    ''' <summary>
    ''' Picks the hour window for this day. With plans off it uses the current contact region's
    ''' group for the weekday. With plans on it uses the plan detail matching the weekday and the
    ''' polygon at the current location. Every branch without a match ends in Parent.ZeroGroup or
    ''' the HourGroup stored under Guid.Empty.
    ''' </summary>
    Public ReadOnly Property HourGroup As HourGroup
        Get
            Dim eventLogged As Boolean = True
            Dim grp As HourGroup = Parent.ZeroGroup
            Select Case CBool(Defaults.CurrentDevice.GIS_ShowPlans)
                Case False
                    If Not Object.Equals(Parent.CurrentContact, Nothing) AndAlso Not Object.Equals(Parent.CurrentContact.Region, Nothing) Then
                        Select Case Day.DayOfWeek
                            Case DayOfWeek.Monday
                                grp = Parent.CurrentContact.Region.Monday
                            Case DayOfWeek.Tuesday
                                grp = Parent.CurrentContact.Region.Tuesday
                            Case DayOfWeek.Wednesday
                                grp = Parent.CurrentContact.Region.Wednesday
                            Case DayOfWeek.Thursday
                                grp = Parent.CurrentContact.Region.Thursday
                            Case DayOfWeek.Friday
                                grp = Parent.CurrentContact.Region.Friday
                            Case DayOfWeek.Saturday
                                grp = Parent.CurrentContact.Region.Saturday
                            Case DayOfWeek.Sunday
                                grp = Parent.CurrentContact.Region.Sunday
                        End Select
                    Else
                        grp = Parent.ZeroGroup
                    End If
                ' eventLogged is always True here, so this is the branch for the setting being
                ' True.
                Case eventLogged
                    If Not Object.Equals(Plan, Nothing) AndAlso Not Object.Equals(Polygon, Nothing) Then
                        Try
                            If Not Object.Equals(Map, Nothing) Then
                                ' Polygon is a property that hit-tests the map on each read, so
                                ' this lambda repeats the hit test for every plan detail it
                                ' checks.
                                Dim detail As RoutePlanDetail = Plan.RoutePlanDetails.Where(Function(pd) pd.DayOfWeek = Day.DayOfWeek AndAlso pd.Polygon.OID = Polygon.OID).FirstOrDefault
                                If Not Object.Equals(detail, Nothing) Then
                                    grp = detail.HourGroup
                                Else
                                    grp = uow.GetObjectByKey(ClassInfos(uow, "HourGroup"), Guid.Empty, True)
                                End If
                            Else
                                grp = uow.GetObjectByKey(ClassInfos(uow, "HourGroup"), Guid.Empty, True)
                            End If
                        Catch ex As Exception
                            UiHelper.SendError("Πολύγωνα", ex)
                        End Try
                        Return grp
                    Else
                        grp = Parent.ZeroGroup
                    End If
            End Select
            Return grp
        End Get
    End Property
    ''' <summary>
    ''' Reads HourGroup, recomputed on each access. Nothing when there is no group or it is the
    ''' parent's zero group; otherwise the start and finish as a range, e.g. 09:00 and 13:30 give
    ''' "09:00-13:30".
    ''' </summary>
    Private ReadOnly Property Desc As String
        Get
            If Object.Equals(HourGroup, Nothing) OrElse HourGroup.OID = Parent.ZeroGroup.OID Then
                Return Nothing
            Else
                Return String.Format("{0:HH:mm}-{1:HH:mm}", HourGroup.Start, HourGroup.Finish)
            End If
        End Get
    End Property
    Public ReadOnly Property Location As System.Drawing.Point
        Get
            Return Parent.GetItemLocation(Parent, 0, 0, 0, 0)
        End Get
    End Property
    ''' <summary>
    ''' Writes to the backing field directly, so the element must already exist. The constructor
    ''' builds it through FrameSummary.
    ''' </summary>
    Protected Friend Sub UpdateNextDayIcon()
        _elm_NextDayIcon.Appearance.Normal.BackColor = NextDayColor
        _elm_NextDayIcon.Appearance.Selected.BackColor = NextDayColor
    End Sub

    ''' <summary>
    ''' Writes the counts into the elements, which are converted to text implicitly, and picks the
    ''' colours. A missing hour group, or one with an empty OID, gives translucent grey inside a
    ''' parent update batch; any other group gives orange. The backing fields must already exist,
    ''' which holds after the constructor has added FrameSummary.
    ''' </summary>
    Protected Friend Sub UpdateTile(Optional UpdateData As Boolean = False)
        _elm_Apps.Text = DayApps(UpdateData)
        _elm_Hours.Text = Desc
        _elm_Inbox.Text = Receipts
        _elm_Outbox.Text = Deliveries
        If Object.Equals(HourGroup, Nothing) OrElse HourGroup.OID = Guid.Empty Then
            Parent.BeginUpdate()
            AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(80, System.Drawing.Color.DimGray)
            AppearanceItem.Selected.BackColor = System.Drawing.Color.FromArgb(80, System.Drawing.Color.WhiteSmoke)
            AppearanceItem.Normal.ForeColor = System.Drawing.Color.White
            AppearanceItem.Selected.ForeColor = System.Drawing.Color.Black
            If Not Object.Equals(DropDownControl, Nothing) Then
                DropDownControl.BackColor = System.Drawing.Color.Transparent
            End If
            Parent.EndUpdate()
        Else
            AppearanceItem.Normal.BackColor = System.Drawing.Color.Orange
            AppearanceItem.Selected.BackColor = System.Drawing.Color.Orange
            AppearanceItem.Normal.ForeColor = System.Drawing.Color.Black
            AppearanceItem.Selected.ForeColor = System.Drawing.Color.Black
        End If
        Checked = HasAppointment
    End Sub
    ''' <summary>
    ''' Passes this day to the History document through its Tag before activating that container, so
    ''' the document can read the date once shown.
    ''' </summary>
    Private Sub History_ItemClick(sender As Object, e As TileItemEventArgs)
        DirectCast(Parent.History.Document, BaseDocument).Tag = Day
        UiHelper.View.ActivateContainer(Parent.History)
    End Sub
    Public Property CurrentRoute As Xml.XmlDocument
    Public Property NewRoute As Xml.XmlDocument
    Public Property RouteItems As List(Of MapItem)

    Private Sub InitializeComponent()
        Me.DropDownOptions.BeakColor = System.Drawing.Color.Empty
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, and each Await resumes there. The tick shows the refresh frame and
    ''' waits one second. On a change it shows the updated frame, and with auto-refresh on it drops
    ''' the cached collection and unit of work, repaints and returns to the summary after three
    ''' seconds. Without a change it returns to the summary after one more second. The timer keeps
    ''' running during the awaits, so an interval under about five seconds lets ticks overlap.
    ''' </summary>
    Private Async Sub timer_Tick(sender As Object, e As EventArgs)
        Dim r As System.Drawing.Rectangle = DirectCast(Me, DevExpress.Utils.VisualEffects.ISupportAdornerElement).Bounds
        SetContent(FrameRefresh, True)
        Await System.Threading.Tasks.Task.Delay(1000)
        If Changed Then
            SetContent(FrameUpdated, True)
            If Defaults.CurrentDevice.APPS_AutoRefresh Then
                Try
                    ' Clearing both caches means the next Apps read builds a new collection on a
                    ' new unit of work, so UpdateTile counts current database rows.
                    _Apps = Nothing
                    _uow = Nothing
                    UpdateTile(False)
                    Await System.Threading.Tasks.Task.Delay(3000)
                    SetContent(FrameSummary, True)
                Catch ex As Exception
                    SetContent(FrameSummary, True)
                End Try
            End If
            ' Only the selected tile pushes its appointments to the call-center overlay and its
            ' geocoded list to the map. With auto-refresh off, Apps is still the earlier
            ' collection at this point.
            If Object.Equals(Parent.SelectedItem, Me) Then
                BaseControl.UpdateCrossTabOverlay(Apps.ToList)
                DirectCast(Map.AppointmentsLayer.Data, ListSourceDataAdapter).DataSource = Geocoded
            End If
            RaiseEvent OnUpdated(Me)
        Else
            Await System.Threading.Tasks.Task.Delay(1000)
            SetContent(FrameSummary, True)
        End If
    End Sub


    ''' <summary>
    ''' Waits DaysFromToday seconds (1 s for today, 2 s for tomorrow) so tiles do not all poll at
    ''' once, then enables the lazily created timer. Nothing starts when the device's auto-refresh
    ''' setting is off.
    ''' </summary>
    Private Async Sub InitializeTimer()
        If AutoRefresh AndAlso RefreshEvery > 0 Then
            Await System.Threading.Tasks.Task.Delay(DaysFromToday * 1000)
            DataTimer.Enabled = True
        End If
    End Sub
End Class
