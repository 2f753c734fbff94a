' Shows one appointment as a wide, dim-grey tile with an icon, weekday, day and month, start and
' finish times and remarks. The constructor adds six element properties. Each property builds its
' TileItemElement on first read and caches it, so the Datasource setter later writes text into the
' same instances already on the tile. Assigning an appointment fills the five text elements from
' its fields; assigning Nothing shows a fixed two-line prompt and blanks the rest. All positions
' are manual pixel offsets.
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraEditors

Public Class InApp
    Inherits TileItem


    Public Sub New()
        ' Starts from an empty element collection so the six elements added below, in this order,
        ' are the tile's whole content.
        Elements.Clear()
        ItemSize = TileItemSize.Wide

        ' Back and border share one colour, so no separate border shows against the fill; the Use
        ' flags make these appearance values apply.
        AppearanceItem.Normal.BackColor = System.Drawing.Color.DimGray
        AppearanceItem.Normal.BorderColor = System.Drawing.Color.DimGray
        AppearanceItem.Normal.Options.UseBackColor = True
        AppearanceItem.Normal.Options.UseBorderColor = True

        ' Reading each property here creates its element; Datasource later updates these same
        ' cached instances.
        Elements.Add(dx_tle_image)
        Elements.Add(dx_tle_Day)
        Elements.Add(dx_tle_Month)
        Elements.Add(dx_tle_HourFrom)
        Elements.Add(dx_tle_HourTo)
        Elements.Add(dx_tle_Remarks)

    End Sub

    Private _dx_tle_image As TileItemElement
    Private ReadOnly Property dx_tle_image As TileItemElement
        Get
            If (_dx_tle_image Is Nothing) Then
                _dx_tle_image = New TileItemElement
                With _dx_tle_image
                    .ImageAlignment = TileItemContentAlignment.Manual
                    ' The icon is pulled 8 px up and left, so its 64 px box spans x = -8 to 56.
                    ' The text elements start at x = 60, which leaves a 4 px gap.
                    .ImageLocation = New Point(-8, -8)
                    .ImageScaleMode = TileItemImageScaleMode.ZoomOutside
                    .ImageSize = New System.Drawing.Size(64, 64)
                    .MaxWidth = 64
                End With
            End If
            Return _dx_tle_image
        End Get
    End Property

    Private _dx_tle_Day As TileItemElement
    Private ReadOnly Property dx_tle_Day As TileItemElement
        Get
            If (_dx_tle_Day Is Nothing) Then
                _dx_tle_Day = New TileItemElement
                With _dx_tle_Day

                    ' Only the Normal state gets this font, so the weekday line has no font of its
                    ' own when hovered or selected.
                    .Appearance.Normal.Font = New Font("Segoe UI Light", 14)
                    .Appearance.Normal.Options.UseFont = True
                    .MaxWidth = 160
                    .Text = ""
                    .TextAlignment = TileItemContentAlignment.Manual
                    .TextLocation = New Point(60, -5)

                End With
            End If
            Return _dx_tle_Day
        End Get
    End Property

    Private _dx_tle_Month As TileItemElement
    Private ReadOnly Property dx_tle_Month As TileItemElement
        Get
            If (_dx_tle_Month Is Nothing) Then
                _dx_tle_Month = New TileItemElement
                With _dx_tle_Month

                    ' The same 17 pt font, wrapping and ellipsis are set for Normal, Hovered and
                    ' Selected, so the date line keeps its size in every tile state.
                    .Appearance.Hovered.Font = New Font("Segoe UI Light", 17)
                    .Appearance.Hovered.Options.UseFont = True
                    .Appearance.Hovered.Options.UseTextOptions = True
                    .Appearance.Hovered.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                    .Appearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                    .Appearance.Normal.Font = New Font("Segoe UI Light", 17)
                    .Appearance.Normal.Options.UseFont = True
                    .Appearance.Normal.Options.UseTextOptions = True
                    .Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                    .Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                    .Appearance.Selected.Font = New Font("Segoe UI Light", 17)
                    .Appearance.Selected.Options.UseFont = True
                    .Appearance.Selected.Options.UseTextOptions = True
                    .Appearance.Selected.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                    .Appearance.Selected.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                    .MaxWidth = 220
                    .Text = ""
                    .TextAlignment = TileItemContentAlignment.Manual
                    .TextLocation = New Point(60, 14)

                End With
            End If
            Return _dx_tle_Month
        End Get
    End Property

    Private _dx_tle_HourFrom As TileItemElement
    Private ReadOnly Property dx_tle_HourFrom As TileItemElement
        Get
            If (_dx_tle_HourFrom Is Nothing) Then
                _dx_tle_HourFrom = New TileItemElement
                With _dx_tle_HourFrom

                    .Appearance.Normal.Font = New Font("Segoe WP SemiLight", 22)
                    .Appearance.Normal.Options.UseFont = True
                    .Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                    .Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                    .MaxWidth = 120
                    .Text = ""
                    .TextAlignment = TileItemContentAlignment.Manual
                    .TextLocation = New Point(60, 40)
                End With
            End If
            Return _dx_tle_HourFrom
        End Get
    End Property

    Private _dx_tle_HourTo As TileItemElement
    Private ReadOnly Property dx_tle_HourTo As TileItemElement
        Get
            If (_dx_tle_HourTo Is Nothing) Then
                _dx_tle_HourTo = New TileItemElement
                With _dx_tle_HourTo

                    .Appearance.Normal.Font = New Font("Segoe WP SemiLight", 22)
                    .Appearance.Normal.Options.UseFont = True
                    .Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                    .Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                    .MaxWidth = 120
                    .Text = ""
                    .TextAlignment = TileItemContentAlignment.Manual
                    ' 80 px right of the start time (60 to 140), putting both times on one row at
                    ' y = 40, below the date at y = 14.
                    .TextLocation = New Point(140, 40)

                End With
            End If
            Return _dx_tle_HourTo
        End Get
    End Property

    Private _dx_tle_Remarks As TileItemElement
    Private ReadOnly Property dx_tle_Remarks As TileItemElement
        Get
            If (_dx_tle_Remarks Is Nothing) Then
                _dx_tle_Remarks = New TileItemElement
                With _dx_tle_Remarks
                    .Text = ""
                    .TextAlignment = TileItemContentAlignment.Manual
                    .TextLocation = New Point(60, 90)

                End With
            End If
            Return _dx_tle_Remarks
        End Get
    End Property
    Private _Datasource As Appointment
    Public Property Datasource As Appointment
        Set(value As Appointment)
            _Datasource = value
            ' Object.Equals returns True when both arguments are null. So this branch runs for an
            ' assigned appointment and the Else branch for Nothing.
            If Not Equals(_Datasource, Nothing) Then
                ' No format provider is passed, so the current culture applies. "dddd" gives the
                ' full weekday name, and "dd MMMM" gives a two-digit day and the full month name.
                dx_tle_Day.Text = String.Format("{0:dddd}", value.DoDate)
                dx_tle_Month.Text = String.Format("{0:dd MMMM}", value.DoDate)
                ' Only the finish carries the AM/PM designator. A start of 14:05 shows "2:05", and
                ' a finish of 15:30 shows "3:30 PM" under an English culture.
                dx_tle_HourFrom.Text = String.Format("{0:h:mm}", value.Start)
                dx_tle_HourTo.Text = String.Format("{0:h:mm tt}", value.Finish)
                dx_tle_Remarks.Text = value.Description
            Else
                ' Fixed prompt on the weekday and month rows when there is no appointment; the
                ' time and remarks rows are cleared.
                dx_tle_Day.Text = "Για παραλαβή"
                dx_tle_Month.Text = "κάντε κλίκ εδώ"
                dx_tle_HourFrom.Text = ""
                dx_tle_HourTo.Text = ""
                dx_tle_Remarks.Text = ""
            End If

        End Set
        Get
            Return _Datasource
        End Get
    End Property

    Private Sub LastAppTile_ItemClick(sender As Object, e As TileItemEventArgs) Handles MyBase.ItemClick

    End Sub

End Class

Public Class tile_WeekDayInfos
    Inherits TileItem

    Public Sub New()

    End Sub


End Class
