' Shows one hour slot as a clickable tile with four text elements: a group title, a large count of
' appointments, the start time and the end time. The constructor fixes the slot's hour on a
' 1900-01-01 base date, binds XPO queries to the given session and adds the lazily built elements.
' Assigning ParentTile (a DayApps) turns on colouring, the count and the checked state, all of
' which read the parent's Day, Apps and Appointment. Double-clicking moves the parent's
' appointment into this tile's hour group and then refreshes every tile in the owning
' HourChooser's first group.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.Xpo

Public Class HoursApps
    Inherits TileItem

#Region "Declarations"
    ''' <summary>
    ''' Read by HourGroupTitle, Counter, Refresh and the double-click handler to identify and size
    ''' this slot.
    ''' </summary>
    Private _HourGroup As HourGroup
    ''' <summary>
    ''' Only the hour part matters; the date is the fixed 1900-01-01 base set in the constructor.
    ''' </summary>
    Private _Time As Date
    ''' <summary>
    ''' XPO session passed to the constructor; the two queries below are bound to it.
    ''' </summary>
    Private Session As DevExpress.Xpo.Session
    Private apps As XPQuery(Of Appointment)
    Private Hours As XPQuery(Of HourGroup)

#End Region

#Region "Constructor"
    ''' <summary>
    ''' Parameterless form leaves the session and queries as Nothing and never calls Initialize, so
    ''' the tile gets no elements.
    ''' </summary>
    Public Sub New()
    End Sub
    Public Sub New(Hour As Integer, Session As DevExpress.Xpo.Session)
        ' Hour must be 0 to 23, or the Date constructor throws ArgumentOutOfRangeException. For
        ' example, Hour 9 gives 1900-01-01 09:00.
        _Time = New Date(1900, 1, 1, Hour, 0, 0)
        Me.Session = Session
        apps = New XPQuery(Of Appointment)(Session)
        Hours = New XPQuery(Of HourGroup)(Session)
        AppearanceItem.Selected.BorderColor = System.Drawing.Color.Red
        ' Must run after the fields above are set, because the element getters read TimeFrom and
        ' TimeTo while building their text.
        Initialize()
    End Sub

#End Region

#Region "Properties"
    Public ReadOnly Property TimeFrom As Date
        Get
            Return _Time
        End Get
    End Property
    ''' <summary>
    ''' Always one hour after TimeFrom. For Hour 23 the result is 1900-01-02 00:00, which the finish
    ''' element still shows as "00:00".
    ''' </summary>
    Public ReadOnly Property TimeTo As Date
        Get
            Return _Time.AddHours(1)
        End Get
    End Property
    ''' <summary>
    ''' Shows "-" when no hour group is present, so the title element never gets a Nothing text.
    ''' </summary>
    Public ReadOnly Property HourGroupTitle As String
        Get
            If Equals(HourGroup, Nothing) Then Return "-"
            Return HourGroup.DESCRIPTION
        End Get
    End Property
    Public Property HourGroup As HourGroup
        Get
            Return _HourGroup
        End Get
        Set(value As HourGroup)
        End Set
    End Property

#End Region

#Region "Initializers"
    Private Sub Initialize()
        ' Each getter builds its element on first access, so adding them here creates all four.
        ' The order of the Add calls is the order of the elements in the tile.
        Me.Elements.Add(dx_tle_Title)
        Me.Elements.Add(dx_tle_Apps)
        Me.Elements.Add(dx_tle_Start)
        Me.Elements.Add(dx_tle_Finish)
    End Sub

#End Region

#Region "Elements & Appearance"
    Public ReadOnly Property dx_tle_Title As TileItemElement
        Get
            If _dx_tle_Title Is Nothing Then
                _dx_tle_Title = New TileItemElement()
                With _dx_tle_Title
                    With .Appearance
                        With .Normal
                            .Font = New Font("Segoe UI", 9, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                        With .Selected
                            .Font = New Font("Segoe UI", 9, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .BorderColor = System.Drawing.Color.Red
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                    End With
                    ' The title text is read only once, when the element is built, so a later
                    ' change in the hour group does not show until Text is set again.
                    .Text = HourGroupTitle
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    .TextLocation = New Point(-5, -5)
                End With
            End If
            Return _dx_tle_Title
        End Get
    End Property
    Public ReadOnly Property dx_tle_Start As TileItemElement
        Get
            If _dx_tle_Start Is Nothing Then
                _dx_tle_Start = New TileItemElement()
                With _dx_tle_Start
                    With .Appearance
                        With .Normal
                            .Font = New Font("Segoe UI", 9, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                        With .Selected
                            .Font = New Font("Segoe UI", 9, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .BorderColor = System.Drawing.Color.Red
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                    End With
                    ' The HH:mm format uses 24-hour time. Hour 9 shows as "09:00".
                    .Text = String.Format("{0:HH:mm}", TimeFrom)
                    .TextAlignment = TileItemContentAlignment.BottomLeft
                    .TextLocation = New Point(-5, 0)
                End With
            End If
            Return _dx_tle_Start
        End Get
    End Property
    Public ReadOnly Property dx_tle_Finish As TileItemElement
        Get
            If _dx_tle_Finish Is Nothing Then
                _dx_tle_Finish = New TileItemElement()
                With _dx_tle_Finish
                    With .Appearance
                        With .Normal
                            .Font = New Font("Segoe UI", 9, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                        With .Selected
                            .Font = New Font("Segoe UI", 9, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .BorderColor = System.Drawing.Color.Red
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                    End With
                    ' The end time goes in the bottom-right corner and the start time in the
                    ' bottom-left, so the two frame the slot.
                    .Text = String.Format("{0:HH:mm}", TimeTo)
                    .TextAlignment = TileItemContentAlignment.BottomRight
                    .TextLocation = New Point(-5, 0)
                End With
            End If
            Return _dx_tle_Finish
        End Get
    End Property
    Public ReadOnly Property dx_tle_Apps As TileItemElement
        Get
            If _dx_tle_Apps Is Nothing Then
                _dx_tle_Apps = New TileItemElement()
                With _dx_tle_Apps
                    With .Appearance
                        With .Normal
                            .Font = New Font("Segoe UI", 32, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                        With .Selected
                            .Font = New Font("Segoe UI", 32, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .BorderColor = System.Drawing.Color.Red
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                    End With
                    ' Starts empty; Refresh fills it with the appointment count.
                    .Text = Nothing
                    .TextAlignment = TileItemContentAlignment.MiddleCenter
                    .TextLocation = New Point(0, -5)
                    ' Limits the width of the large 32-point count so that wide numbers wrap or
                    ' trim with an ellipsis instead of spreading over the corner labels.
                    .MaxWidth = 120
                End With
            End If
            Return _dx_tle_Apps
        End Get
    End Property
    ''' <summary>
    ''' Nothing when the tile has no parent day tile; otherwise it is the parent's Day.
    ''' </summary>
    Public ReadOnly Property Day As Date?
        Get
            Day = Nothing
            If Not Equals(ParentTile, Nothing) Then
                Day = ParentTile.Day
            End If
            Return Day
        End Get
    End Property
    ''' <summary>
    ''' Refresh uses this to decide whether the checked state can be computed.
    ''' </summary>
    Public ReadOnly Property Appointment As Appointment
        Get
            If Not Equals(ParentTile, Nothing) Then Return ParentTile.Appointment
            Return Nothing
        End Get
    End Property
    Public ReadOnly Property Region As NortaVan.Data.PersistentObjects.Model.Region
        Get
            ' Reads through Appointment with no null check, so it needs a parent whose appointment
            ' has a customer.
            Return Appointment.Customer.Region
        End Get
    End Property
    Private ReadOnly Property Plan As RoutePlan
        Get
            Return Nothing

        End Get
    End Property

    Private Sub HourApps_ItemDoubleClick(sender As Object, e As TileItemEventArgs) Handles Me.ItemDoubleClick
        If Not Equals(ParentTile, Nothing) Then
            ' Loads the hour group by key in the appointment's own session, with the
            ' always-from-database flag True, so the appointment gets a reference from that same
            ' session and not from this tile's session.
            ParentTile.Appointment.HourGroup = ParentTile.Appointment.Session.GetObjectByKey(HourGroup.ClassInfo, HourGroup.OID, True)
            ' Assumes the owning control is an HourChooser and that every item in its first group
            ' is an HourApps. If not, DirectCast throws InvalidCastException. Refreshing all of
            ' them updates every count and moves the checked mark to the chosen slot.
            For Each HApp As HourApps In DirectCast(Control, HourChooser).Groups(0).Items
                HApp.Refresh()
            Next
        Else
            ' With no parent day tile there is no date or appointment to change, so the user gets
            ' a warning and nothing is changed.
            Call UiHelper.ShowMessageBox("Ελεγχοι ραντεβού", "Δεν έχετε επιλέξει ημερομηνία", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private _dx_tle_Title As TileItemElement
    Private _dx_tle_Start As TileItemElement
    Private _dx_tle_Finish As TileItemElement
    Private _dx_tle_Apps As TileItemElement

#End Region

#Region "Groups & Filtering"
    Private _ParentTile As DayApps
    Public Property ParentTile As DayApps
        Get
            Return _ParentTile
        End Get
        Set(value As DayApps)
            _ParentTile = value
            ' Setting Nothing only clears the reference; the colours and the checked state stay as
            ' they were.
            If Not Equals(value, Nothing) Then
                With AppearanceItem
                    With .Normal
                        .BackColor = BackColor(False)
                        ' The border colour is set equal to the back colour, so the border does
                        ' not stand out in either state.
                        .BorderColor = BackColor(False)
                        .ForeColor = ForeColor(False)
                    End With
                    With .Selected
                        .BackColor = BackColor(True)
                        .BorderColor = BackColor(True)
                        .ForeColor = ForeColor(True)
                    End With
                End With
                ' The tile is checked only when the appointment is on the parent's day and its
                ' hour group has the same OID as this tile's hour group.
                Checked = Equals(Appointment.DoDate, ParentTile.Day) AndAlso Equals(Appointment.HourGroup.OID, HourGroup.OID)
                Refresh()
            End If
        End Set
    End Property

    Private ReadOnly Property Counter As Integer
        Get
            If Not Equals(ParentTile, Nothing) Then
                ' An appointment is counted if it is on the parent's day and its start and finish
                ' hours both fall inside the group's hours. With a 9-12 group, a 10:00-11:30 visit
                ' counts (10>=9, 11<=12), but an 8:30-10:00 visit does not (8<9).
                Return (From a In ParentTile.Apps Where a.DoDate = ParentTile.Day AndAlso (a.Start.Hour >= HourGroup.Start.Hour AndAlso a.Finish.Hour <= HourGroup.Finish.Hour)).Count
            End If
            Return 0
        End Get
    End Property
    Private ReadOnly Property Allowed As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Gray when the slot is not allowed; otherwise it takes the tile's current normal back colour.
    ''' </summary>
    Private ReadOnly Property GroupColor As System.Drawing.Color
        Get
            If Not Allowed Then Return System.Drawing.Color.Gray
            Return AppearanceItem.Normal.BackColor
        End Get
    End Property
    ''' <summary>
    ''' As the default property, tile(True) gives the selected colour. Selected tiles are always
    ''' Crimson; unselected tiles are Orange when allowed and gray when not.
    ''' </summary>
    Default Public ReadOnly Property BackColor(Selected As Boolean) As System.Drawing.Color
        Get
            BackColor = System.Drawing.Color.Transparent
            Select Case Selected
                Case False
                    Select Case Allowed
                        Case False
                            BackColor = ColorDisabled
                        Case True
                            BackColor = ColorEnabled
                    End Select
                Case True
                    BackColor = ColorSelected
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Unselected tiles use dark gray text (51,51,51). Selected tiles use Orange text when allowed
    ''' and gray when not.
    ''' </summary>
    Public ReadOnly Property ForeColor(Selected As Boolean) As System.Drawing.Color
        Get
            ForeColor = System.Drawing.Color.Transparent
            Select Case Selected
                Case False
                    ForeColor = System.Drawing.Color.FromArgb(51, 51, 51)
                Case True
                    Select Case Allowed
                        Case False
                            ForeColor = ColorDisabled
                        Case True
                            ForeColor = ColorEnabled
                    End Select
            End Select
        End Get
    End Property
    Private ColorEnabled As System.Drawing.Color = System.Drawing.Color.Orange
    Private ColorDisabled As System.Drawing.Color = System.Drawing.Color.FromArgb(&HFF, &H80, &H80, &H80)
    Private ColorSelected As System.Drawing.Color = System.Drawing.Color.Crimson
    ''' <summary>
    ''' Midnight on the same 1900-01-01 base date used by _Time.
    ''' </summary>
    Private ZeroDate As Date = New Date(1900, 1, 1, 0, 0, 0)
    Public Sub Refresh()
        ' The count is turned into text on assignment. For example, 3 matching appointments show
        ' as "3".
        dx_tle_Apps.Text = Counter
        ' Appointment is Nothing when there is no parent or the parent has no appointment. In that
        ' case the checked state is left as it is.
        If Not Equals(Appointment, Nothing) Then
            Checked = Equals(Appointment.DoDate, ParentTile.Day) AndAlso Equals(Appointment.HourGroup.OID, HourGroup.OID)
        End If
    End Sub
#End Region

End Class
