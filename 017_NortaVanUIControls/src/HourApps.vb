' Builds a DevExpress tile for one HourGroup time slot, showing its description, start and finish
' times and a large count of the appointments that fall inside it. The two-argument constructor
' stores the group and session and then adds four lazily built text elements, which all read
' HourGroup, so the group must be set before Initialize runs. Assigning ParentTile links the tile
' to a DayApps, which supplies the day, the appointment being edited and the appointment list.
' That assignment colours the tile, sets Checked and fills the count. Double-clicking moves the
' appointment into this slot and refreshes every tile in the host HourChooser so that only the
' chosen slot stays checked.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports NortaVan.Data.PersistentObjects.Model

Public Class HourApps
    Inherits TileItem

    ''' <summary>
    ''' Slot this tile represents; read by every element property, Counter and the Checked test.
    ''' </summary>
    Private _HourGroup As HourGroup
    Private Session As Session
    Private apps As XPQuery(Of Appointment)
    Private Hours As XPQuery(Of HourGroup)
    Private _dx_tle_Title As TileItemElement
    Private _dx_tle_Start As TileItemElement
    Private _dx_tle_Finish As TileItemElement
    Private _dx_tle_Apps As TileItemElement
    Private _ParentTile As DayApps
    Private ColorEnabled As System.Drawing.Color = System.Drawing.Color.Orange
    Private ColorDisabled As System.Drawing.Color = System.Drawing.Color.FromArgb(&HFF808080)
    Private ColorSelected As System.Drawing.Color = System.Drawing.Color.Crimson
    ''' <summary>
    ''' Midnight on 1 January 1900, kept as a date constant.
    ''' </summary>
    Private ZeroDate As Date = New Date(1900, 1, 1, 0, 0, 0)

    ''' <summary>
    ''' Leaves HourGroup unset and adds no elements, so the element properties would fail on
    ''' HourGroup if read before a group is supplied.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The group is assigned before Initialize because building the title, start and finish
    ''' elements reads HourGroup.
    ''' </summary>
    Public Sub New(Group As HourGroup, Session As Session)
        _HourGroup = Group
        Me.Session = Session
        apps = New XPQuery(Of Appointment)(Session)
        Hours = New XPQuery(Of HourGroup)(Session)
        AppearanceItem.Selected.BorderColor = System.Drawing.Color.Red
        Initialize()
    End Sub

    Public ReadOnly Property HourGroup As HourGroup
        Get
            Return _HourGroup
        End Get
    End Property

    ''' <summary>
    ''' Adds the elements in the order title, count, start, finish. Each getter creates its element
    ''' on first access and returns the same instance afterwards.
    ''' </summary>
    Private Sub Initialize()
        Elements.Add(dx_tle_Title)
        Elements.Add(dx_tle_Apps)
        Elements.Add(dx_tle_Start)
        Elements.Add(dx_tle_Finish)
    End Sub

    ''' <summary>
    ''' Small title text placed in the top-left corner with a (-5, -5) offset, so it sits slightly
    ''' above and left of the corner. Normal and Selected share the same font and wrapping.
    ''' </summary>
    Public ReadOnly Property dx_tle_Title As TileItemElement
        Get
            If (_dx_tle_Title Is Nothing) Then
                _dx_tle_Title = New TileItemElement
                With _dx_tle_Title
                    With .Appearance
                        With .Normal
                            .Font = New System.Drawing.Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                        With .Selected
                            .Font = New System.Drawing.Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .BorderColor = System.Drawing.Color.Red
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                    End With
                    .Text = HourGroup.DESCRIPTION
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    .TextLocation = New Point(-5, -5)
                End With
            End If
            Return _dx_tle_Title
        End Get
    End Property

    ''' <summary>
    ''' Shows the slot start as 24-hour "HH:mm" in the bottom-left corner; a start of 9:05 AM
    ''' renders as "09:05".
    ''' </summary>
    Public ReadOnly Property dx_tle_Start As TileItemElement
        Get
            If (_dx_tle_Start Is Nothing) Then
                _dx_tle_Start = New TileItemElement
                With _dx_tle_Start
                    With .Appearance
                        With .Normal
                            .Font = New System.Drawing.Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                        With .Selected
                            .Font = New System.Drawing.Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .BorderColor = System.Drawing.Color.Red
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                    End With
                    .Text = String.Format("{0:HH:mm}", HourGroup.Start)
                    .TextAlignment = TileItemContentAlignment.BottomLeft
                    .TextLocation = New Point(-5, 0)
                End With
            End If
            Return _dx_tle_Start
        End Get
    End Property

    ''' <summary>
    ''' Mirrors the start element but shows the slot finish in the bottom-right corner.
    ''' </summary>
    Public ReadOnly Property dx_tle_Finish As TileItemElement
        Get
            If (_dx_tle_Finish Is Nothing) Then
                _dx_tle_Finish = New TileItemElement
                With _dx_tle_Finish
                    With .Appearance
                        With .Normal
                            .Font = New System.Drawing.Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                        With .Selected
                            .Font = New System.Drawing.Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .BorderColor = System.Drawing.Color.Red
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                    End With
                    .Text = String.Format("{0:HH:mm}", HourGroup.Finish)
                    .TextAlignment = TileItemContentAlignment.BottomRight
                    .TextLocation = New Point(-5, 0)
                End With
            End If
            Return _dx_tle_Finish
        End Get
    End Property

    ''' <summary>
    ''' Large 32-point count in the centre, capped at 120 pixels wide. It starts with no text and
    ''' gets its number from Refresh.
    ''' </summary>
    Public ReadOnly Property dx_tle_Apps As TileItemElement
        Get
            If (_dx_tle_Apps Is Nothing) Then
                _dx_tle_Apps = New TileItemElement
                With _dx_tle_Apps
                    With .Appearance
                        With .Normal
                            .Font = New System.Drawing.Font("Segoe UI", 32.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                        With .Selected
                            .Font = New System.Drawing.Font("Segoe UI", 32.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                            .TextOptions.HAlignment = HorzAlignment.Far
                            .BorderColor = System.Drawing.Color.Red
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                        End With
                    End With
                    .Text = Nothing
                    .TextAlignment = TileItemContentAlignment.MiddleCenter
                    .TextLocation = New Point(0, -5)
                    .MaxWidth = 120
                End With
            End If
            Return _dx_tle_Apps
        End Get
    End Property

    ''' <summary>
    ''' Without a parent tile, the getter ends without a Return, so it yields Nothing.
    ''' </summary>
    Public ReadOnly Property Day As Date?
        Get
            If (ParentTile Is Nothing) = False Then Return ParentTile.Day
        End Get
    End Property

    ''' <summary>
    ''' Returns the parent's appointment, or Nothing when no parent tile is set.
    ''' </summary>
    Public ReadOnly Property Appointment As Appointment
        Get
            If (ParentTile Is Nothing) = False Then Return ParentTile.Appointment
        End Get
    End Property

    ''' <summary>
    ''' Goes through Appointment and its Customer, so it needs a parent tile whose appointment has a
    ''' customer.
    ''' </summary>
    Public ReadOnly Property Region As Region
        Get
            Return Appointment.Customer.Region
        End Get
    End Property

    Private ReadOnly Property Plan As RoutePlan
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' On double-click, this slot becomes the appointment's HourGroup. The group is fetched into
    ''' the appointment's own session first, because XPO objects cannot reference objects owned by
    ''' another session.
    ''' </summary>
    Private Sub HourApps_ItemDoubleClick(sender As Object, e As TileItemEventArgs) Handles Me.ItemDoubleClick
        If (ParentTile Is Nothing) = False Then
            ' The third argument asks XPO to reload the object from the database, not reuse a
            ' cached copy.
            ParentTile.Appointment.HourGroup = CType(ParentTile.Appointment.Session.GetObjectByKey(HourGroup.ClassInfo, HourGroup.OID, True), HourGroup)
            ' The Control cast assumes the tile is hosted in an HourChooser whose first group
            ' holds the slot tiles. Refreshing each one updates its count and moves the check mark
            ' to this tile.
            For Each item As HourApps In CType(Control, HourChooser).Groups(0).Items
                item.Refresh()
            Next
        Else
            UiHelper.ShowMessageBox("Ελεγχοι ραντεβού", "Δεν έχετε επιλέξει ημερομηνία", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Setting a non-Nothing parent recolours the tile and recomputes its checked state and count.
    ''' Setting Nothing only clears the link and leaves the current look unchanged.
    ''' </summary>
    Public Property ParentTile As DayApps
        Get
            Return _ParentTile
        End Get
        Set(ByVal Value As DayApps)
            _ParentTile = Value
            If (Value Is Nothing) = False Then
                With AppearanceItem
                    With .Normal
                        ' Me(False) calls the default BackColor indexer, so the background and
                        ' border share one colour; with Allowed returning True this is
                        ' ColorEnabled.
                        .BackColor = Me(False)
                        .BorderColor = Me(False)
                        .ForeColor = ForeColor(False)
                    End With
                    With .Selected
                        ' Selected state uses ColorSelected for the background and border, and the
                        ' enabled colour for the text.
                        .BackColor = Me(True)
                        .BorderColor = Me(True)
                        .ForeColor = ForeColor(True)
                    End With
                End With
                ' The tile is checked only when the appointment is on the parent's day and already
                ' points at this slot, compared by OID rather than by object identity.
                Checked = (Appointment.DoDate = ParentTile.Day AndAlso Appointment.HourGroup.OID = HourGroup.OID)
                ' Refresh also fills the count and sets Checked again.
                Refresh()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Counts the parent's appointments on the parent's day that lie within the slot, comparing
    ''' whole hours only. For a 09:00–12:00 slot, an appointment from 10:30 to 11:45 counts (10 ≥ 9,
    ''' 11 ≤ 12), one from 08:45 to 10:00 does not (8 &lt; 9), and one ending at 12:40 still counts
    ''' because its hour is 12.
    ''' </summary>
    Private ReadOnly Property Counter As Integer
        Get
            If ParentTile IsNot Nothing Then
                Return (From a In ParentTile.Apps Where a.DoDate = ParentTile.Day AndAlso a.Start.Hour >= HourGroup.Start.Hour AndAlso a.Finish.Hour <= HourGroup.Finish.Hour Select a).Count()
            Else
                Return 0
            End If
        End Get
    End Property

    Private ReadOnly Property Allowed As Boolean
        Get
            Return True
        End Get
    End Property

    Private ReadOnly Property GroupColor As System.Drawing.Color
        Get
            If Allowed = False Then
                Return System.Drawing.Color.Gray
            Else
                Return AppearanceItem.Normal.BackColor
            End If
        End Get
    End Property

    ''' <summary>
    ''' Default property, reached through Me(...). Selected returns ColorSelected; unselected
    ''' returns ColorEnabled or ColorDisabled depending on Allowed.
    ''' </summary>
    Default ReadOnly Property BackColor(Selected As Boolean) As System.Drawing.Color
        Get
            Select Case Selected
                Case False
                    Select Case Allowed
                        Case True
                            Return ColorEnabled
                        Case False
                            Return ColorDisabled
                    End Select
                Case True
                    Return ColorSelected
            End Select
            ' Returned only if neither branch above produced a value.
            Return System.Drawing.Color.Transparent
        End Get
    End Property

    ''' <summary>
    ''' Unselected text is a dark grey (51, 51, 51). Selected text takes the enabled or disabled
    ''' colour, so it stands out against the ColorSelected background.
    ''' </summary>
    ReadOnly Property ForeColor(Selected As Boolean) As System.Drawing.Color
        Get
            Select Case Selected
                Case False
                    Return System.Drawing.Color.FromArgb(51, 51, 51)
                Case True
                    Select Case Allowed
                        Case True
                            Return ColorEnabled
                        Case False
                            Return ColorDisabled
                    End Select
            End Select
            Return System.Drawing.Color.Transparent
        End Get
    End Property

    ''' <summary>
    ''' Re-runs the appointment count on every call, so the number follows changes to the parent's
    ''' appointment list.
    ''' </summary>
    Public Sub Refresh()
        ' The Integer count is converted implicitly to the element's text.
        dx_tle_Apps.Text = Counter
        ' The Checked test reads ParentTile.Day. Appointment is Nothing whenever ParentTile is, so
        ' this guard also covers a missing parent.
        If Appointment IsNot Nothing Then
            Checked = (Appointment.DoDate = ParentTile.Day AndAlso Appointment.HourGroup.OID = HourGroup.OID)
        End If
    End Sub
End Class
