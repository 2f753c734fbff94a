' A calendar tile for one day: it shows the weekday, the day number and the month, plus a large
' count of the appointments whose DoDate equals that day, and a double-click moves the current
' appointment onto the day. The two-argument constructor stores the day and the XPO session, then
' Initialize adds four text elements that are built lazily by their properties and read Day once,
' when first created. Appointments filters a session query cached in Apps, and Counter counts it.
' The count is written into the Apps element when the tile is built, when Appointment is assigned,
' on double-click and by Refresh. Colors come from BackColor and ForeColor, which branch on
' Selected and on Allowed.
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports NortaVan.UI.BaseObjects

''' <summary>
''' Derives from the DevExpress TileItem, so it sits in a tile group and raises the ItemDoubleClick
''' event handled below.
''' </summary>
Public Class DayApps
    Inherits TileItem

#Region "Object properties"
    Private _Appointment As Appointment
    ''' <summary>
    ''' Created on the first read of Apps and reused by every later Appointments query on this tile.
    ''' </summary>
    Private _apps As XPQuery(Of Appointment)
#End Region
#Region "Puplic properties"
    ''' <summary>
    ''' Compared with DoDate as a full date and time value, so a time part that differs on either
    ''' side means no match.
    ''' </summary>
    Public Day As Date
    ''' <summary>
    ''' Must be set before Apps, Counter or Region is read; the parameterless constructor leaves it
    ''' Nothing.
    ''' </summary>
    Private Session As DevExpress.Xpo.Session
    Private _dx_tle_image As TileItemElement
    Private _dx_tle_WeekDay As TileItemElement
    Private _dx_tle_Day As TileItemElement
    Private _dx_tle_Month As TileItemElement
    Private _dx_tle_Apps As TileItemElement

    Private _layer As AppsLayer
#End Region

#Region "Colors"
    ''' <summary>
    ''' Unselected background when Allowed is True, and selected text color in that same case.
    ''' </summary>
    Private ColorEnabled As System.Drawing.Color = System.Drawing.Color.Orange
    ''' <summary>
    ''' Unselected background and selected text color when Allowed is False.
    ''' </summary>
    Private ColorDisabled As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 128, 128, 128)
    ''' <summary>
    ''' Background of the selected tile, whatever Allowed returns.
    ''' </summary>
    Private ColorSelected As System.Drawing.Color = System.Drawing.Color.Crimson
#End Region

    ''' <summary>
    ''' The double-click handler treats Start and Finish equal to this value as not yet set.
    ''' </summary>
    Private ZeroDate As New Date(1900, 1, 1, 0, 0, 0)

#Region "Constructors"
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Day and Session are assigned before Initialize because the element getters read Day, and the
    ''' Apps element reads Counter, which needs Session.
    ''' </summary>
    Public Sub New(ByVal Day As Date, ByVal Session As DevExpress.Xpo.Session)
        MyBase.New()
        Me.Day = Day
        Me.Session = Session
        Me.AppearanceItem.Selected.BorderColor = System.Drawing.Color.Red
        Me.ItemSize = TileItemSize.Default
        Call Initialize()
    End Sub
#End Region

#Region "Elements"
    ''' <summary>
    ''' Built on first read as a 64 by 64 zoomed image, placed 8 pixels up and left of the tile
    ''' corner.
    ''' </summary>
    Private ReadOnly Property dx_tle_image As TileItemElement
        Get
            If (_dx_tle_image Is Nothing) Then
                _dx_tle_image = New TileItemElement
                With _dx_tle_image
                    .ImageAlignment = TileItemContentAlignment.Manual
                    .ImageLocation = New System.Drawing.Point(-8, -8)
                    .ImageScaleMode = TileItemImageScaleMode.ZoomInside
                    .ImageSize = New System.Drawing.Size(64, 64)
                    .MaxWidth = 64
                End With
            End If
            Return (_dx_tle_image)
        End Get
    End Property
    Private ReadOnly Property dx_tle_WeekDay As TileItemElement
        Get
            If (_dx_tle_WeekDay Is Nothing) Then
                _dx_tle_WeekDay = New TileItemElement
                With _dx_tle_WeekDay
                    With .Appearance
                        With .Normal
                            .Font = New System.Drawing.Font("Segoe UI Semibold", 12, FontStyle.Regular, GraphicsUnit.Point, 161)
                            .Options.UseFont = True
                            .TextOptions.WordWrap = WordWrap.Default
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                        With .Selected
                            .Font = New System.Drawing.Font("Segoe UI Semibold", 12, FontStyle.Regular, GraphicsUnit.Point, 161)
                            .Options.UseFont = True
                            .TextOptions.WordWrap = WordWrap.Default
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                    End With
                    ' The ddd format gives the current culture's abbreviated weekday name; it is
                    ' read once, so a later change to Day does not update it.
                    .Text = String.Format("{0:ddd}", Day)
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    .TextLocation = New System.Drawing.Point(-8, -8)
                    .MaxWidth = 60
                End With
            End If
            Return (_dx_tle_WeekDay)
        End Get
    End Property
    Private ReadOnly Property dx_tle_Day As TileItemElement
        Get
            If (_dx_tle_Day Is Nothing) Then
                _dx_tle_Day = New TileItemElement
                With _dx_tle_Day
                    With .Appearance
                        With .Normal
                            .Font = New System.Drawing.Font("Segoe UI Symbol", 18)
                            .Options.UseFont = True
                        End With
                        With .Selected
                            .Font = New System.Drawing.Font("Segoe UI Symbol", 18)
                            .Options.UseFont = True
                        End With
                    End With
                    ' The dd format pads to two digits, so day 5 shows as 05.
                    .Text = String.Format("{0:dd}", Day)
                    .TextAlignment = TileItemContentAlignment.TopRight
                    .TextLocation = New System.Drawing.Point(4, -12)
                End With
            End If
            Return (_dx_tle_Day)
        End Get
    End Property
    Private ReadOnly Property dx_tle_Month As TileItemElement
        Get
            If (_dx_tle_Month Is Nothing) Then
                _dx_tle_Month = New TileItemElement
                With _dx_tle_Month
                    With .Appearance
                        With .Normal
                            .Font = New System.Drawing.Font("Segoe UI", 12, FontStyle.Regular, GraphicsUnit.Point, 161)
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.WordWrap = WordWrap.Default
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                        With .Selected
                            .Font = New System.Drawing.Font("Segoe UI", 12, FontStyle.Regular, GraphicsUnit.Point, 161)
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.WordWrap = WordWrap.Default
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                    End With
                    .MaxWidth = 120
                    ' The MMMM format gives the full month name; within the 120-pixel cap a long
                    ' name ends with an ellipsis.
                    .Text = String.Format("{0:MMMM}", Day)
                    .TextAlignment = TileItemContentAlignment.BottomLeft
                    .TextLocation = New System.Drawing.Point(-8, 0)
                End With
            End If
            Return (_dx_tle_Month)
        End Get
    End Property
    Private ReadOnly Property dx_tle_Apps As TileItemElement
        Get
            If (_dx_tle_Apps Is Nothing) Then
                _dx_tle_Apps = New TileItemElement
                With _dx_tle_Apps
                    With .Appearance
                        With .Normal
                            .Font = New System.Drawing.Font("Segoe UI", 35, FontStyle.Regular, GraphicsUnit.Point, 161)
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            ' Far alignment pushes the large count to the right within its
                            ' element.
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .TextOptions.WordWrap = WordWrap.Default
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                        With .Selected
                            .Font = New System.Drawing.Font("Segoe UI", 35, FontStyle.Regular, GraphicsUnit.Point, 161)
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .BorderColor = System.Drawing.Color.Red
                            .TextOptions.WordWrap = WordWrap.Default
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                    End With
                    ' Counter runs the query here, and the Integer is converted to its decimal
                    ' text, so 3 appointments show as "3".
                    .Text = Counter
                    .TextAlignment = TileItemContentAlignment.MiddleCenter
                    .TextLocation = New System.Drawing.Point(0, 0)
                End With
            End If
            Return (_dx_tle_Apps)
        End Get
    End Property

#End Region
#Region "Procedures"
    ''' <summary>
    ''' Adds the elements in this order; each property creates its element on this first call.
    ''' </summary>
    Private Sub Initialize()
        Me.Elements.Add(dx_tle_WeekDay)
        Me.Elements.Add(dx_tle_Day)
        Me.Elements.Add(dx_tle_Month)
        Me.Elements.Add(dx_tle_Apps)
    End Sub
#End Region

#Region "Functions"
    Public ReadOnly Property Apps As XPQuery(Of Appointment)
        Get
            If _apps Is Nothing Then
                _apps = New XPQuery(Of Appointment)(Me.Session)
            End If
            Return _apps
        End Get
    End Property

    ''' <summary>
    ''' Each read builds a new filtered query over Apps, which runs only when it is counted or
    ''' enumerated, so Counter reflects the store at that moment.
    ''' </summary>
    Public ReadOnly Property Appointments As XPQuery(Of Appointment)
        Get
            Return From app As Appointment In Apps Where _
                   app.DoDate = Me.Day
                   Select app
        End Get
    End Property
    Public Property Appointment As Appointment
        Get
            Return _Appointment
        End Get
        Set(value As Appointment)
            _Appointment = value
            ' Equals with Nothing is True only for a null reference, so assigning Nothing stores
            ' it but leaves the colors, Checked and the count as they were.
            If Not Equals(value, Nothing) Then
                With Me.AppearanceItem
                    With .Normal
                        ' The back color is also used for the border so that it blends with the
                        ' fill; with Allowed False the unselected fill is ColorDisabled and the
                        ' selected fill is ColorSelected.
                        .BackColor = BackColor(False)
                        .BorderColor = BackColor(False)
                        .ForeColor = ForeColor(False)
                    End With
                    With .Selected
                        .BackColor = BackColor(True)
                        .BorderColor = BackColor(True)
                        .ForeColor = ForeColor(True)
                    End With
                End With
                ' Checks the tile when the assigned appointment is already on this day.
                Me.Checked = Equals(Appointment.DoDate, Day)
                ' Recounts, since the newly assigned appointment may have changed the day's total.
                dx_tle_Apps.Text = Counter
            End If
        End Set
    End Property

#End Region
#Region "Properties"

    ''' <summary>
    ''' Goes through the appointment's customer to its region; with no appointment it falls back to
    ''' a key lookup in Session.
    ''' </summary>
    Private ReadOnly Property Region As NortaVan.Data.PersistentObjects.Model.Region
        Get
            If Not Equals(Me.Appointment, Nothing) Then
                Return Me.Appointment.Customer.Region
            Else
                Return Me.Session.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Region), Guid.Empty)
            End If
        End Get
    End Property
    Private ReadOnly Property RoutePlans As RoutePlan
        Get
            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' Runs a count over Appointments on every read, so each refresh of the text queries the
    ''' session again.
    ''' </summary>
    Private ReadOnly Property Counter As Integer
        Get
            Return Appointments.Count
        End Get
    End Property

    Private ReadOnly Property DayColor As System.Drawing.Color
        Get
            ' Allowed returns False, so this gives Gray.
            Return If(Not Allowed, _
                      System.Drawing.Color.Gray, _
                      Me.AppearanceItem.Normal.BackColor)
        End Get
    End Property
    Private ReadOnly Property RegionColor As System.Drawing.Color
        Get
            Dim c As System.Drawing.Color
            Return c
        End Get
    End Property

    Public Property Layer As AppsLayer
        Get
            Return _layer
        End Get
        Set(value As AppsLayer)
            _layer = value
        End Set
    End Property
    ''' <summary>
    ''' Returns False in every case, which sends BackColor and ForeColor into their ColorDisabled
    ''' branches.
    ''' </summary>
    Private ReadOnly Property Allowed As Boolean
        Get
            Dim b As Boolean = False
            Return b
        End Get
    End Property
#End Region
#Region "Events"
    ''' <summary>
    ''' Expects Appointment to be set; it moves the appointment to this day and, when both times
    ''' still equal ZeroDate, gives it a 09:00 to 17:00 span.
    ''' </summary>
    Private Sub DayApps_ItemDoubleClick(ByVal sender As Object, ByVal e As TileItemEventArgs) Handles Me.ItemDoubleClick
        Appointment.DoDate = Day
        If Equals(Appointment.Start, ZeroDate) AndAlso Equals(Appointment.Finish, ZeroDate) Then
            ' Adding hours keeps ZeroDate's day, so Start becomes 09:00 and Finish 17:00 on that
            ' same day.
            Appointment.Start = Appointment.Start.AddHours(9)
            Appointment.Finish = Appointment.Finish.AddHours(17)
        End If
        ' Only this tile's count is rewritten; other tiles keep their old text until their Refresh
        ' is called.
        dx_tle_Apps.Text = Counter
    End Sub
#End Region
#Region "Methods"
    ''' <summary>
    ''' Default property, so indexing the tile with a Boolean returns this. The constants name the
    ''' Boolean cases: Allowed False takes the ENABLED branch, which picks ColorDisabled. Unselected
    ''' gives ColorDisabled or ColorEnabled by Allowed; selected gives ColorSelected.
    ''' </summary>
    Public Default ReadOnly Property BackColor(ByVal Selected As Boolean) As System.Drawing.Color
        Get
            Const ENABLED As Boolean = False
            Const DISABLED As Boolean = True
            Const UNSELSECTED As Boolean = False
            Const SELSECTED As Boolean = True

            Dim c As System.Drawing.Color = System.Drawing.Color.Transparent
            Select Case Selected
                Case UNSELSECTED
                    Select Case Allowed
                        Case ENABLED
                            c = ColorDisabled
                        Case DISABLED
                            c = ColorEnabled
                    End Select
                Case SELSECTED
                    c = ColorSelected
            End Select
            Return c
        End Get
    End Property
    ''' <summary>
    ''' Unselected text is a dark gray with 51 in each channel; selected text follows Allowed, so it
    ''' is ColorDisabled when Allowed is False.
    ''' </summary>
    Public ReadOnly Property ForeColor(ByVal Selected As Boolean) As System.Drawing.Color
        Get
            Const ENABLED As Boolean = False
            Const DISABLED As Boolean = True
            Const UNSELSECTED As Boolean = False
            Const SELSECTED As Boolean = True
            Dim c As System.Drawing.Color = System.Drawing.Color.Transparent
            Select Case Selected
                Case UNSELSECTED
                    c = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
                Case SELSECTED
                    Select Case Allowed
                        Case ENABLED
                            c = ColorDisabled
                        Case DISABLED
                            c = ColorEnabled
                    End Select
            End Select
            Return c
        End Get
    End Property

    ''' <summary>
    ''' Writes to the backing field directly, so the Apps element must already exist, which the
    ''' two-argument constructor ensures.
    ''' </summary>
    Public Sub Refresh()
        _dx_tle_Apps.Text = Counter
    End Sub
#End Region

End Class
