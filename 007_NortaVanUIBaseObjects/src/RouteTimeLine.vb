' Builds a time ruler overlay for a map control. RouteTimeLine supplies named fonts to its
' OverlayManagerBase and, on construction, adds one TimeLine overlay to the given map. TimeLine
' reads the enabled hour groups from the database. It spans from the earliest group start to the
' latest group finish. For every half hour it adds a transparent spacer followed by an orange
' tick, and ticks on the full hour are taller.
Imports DevExpress.XtraMap
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports System.Drawing

Public Class RouteTimeLine
    Inherits OverlayManagerBase

    Private _Routes As List(Of Route)
    Private _TimeLine As List(Of TimeLine)
    ''' <summary>
    ''' Callers must use these exact string keys to read the fonts, and adding a key twice would
    ''' make Dictionary.Add throw ArgumentException.
    ''' </summary>
    Protected Overrides Function CreateFonts() As Dictionary(Of String, Font)

        Dim _fonts As New Dictionary(Of String, Font)
        'LargeFont
        _fonts.Add("Apps", New Font(AppearanceObject.DefaultFont.FontFamily, 72, FontStyle.Bold))
        'MediumFont
        _fonts.Add("Pieces", New Font(AppearanceObject.DefaultFont.FontFamily, 11, FontStyle.Regular))
        'SmallFont
        _fonts.Add("Duration", New Font(AppearanceObject.DefaultFont.FontFamily, 10, FontStyle.Bold))
        _fonts.Add("Captions", New Font(AppearanceObject.DefaultFont.FontFamily, 9, FontStyle.Bold))
        Return _fonts
    End Function
    ''' <summary>
    ''' CreateOverlays runs before the TimeLine is attached, and each RouteTimeLine built adds one
    ''' more TimeLine and runs one more database query.
    ''' </summary>
    Public Sub New(_Map As oMapControl)


        CreateOverlays()
        _Map.Overlays.Add(New TimeLine)

    End Sub

    Private Sub CreateOverlays()


    End Sub


    Public Function GetOverlays() As List(Of RouteOverlayManager.RouteOverlay)

    End Function
    ''' <summary>
    ''' an actual TimeLine of the Panel
    ''' </summary>
    Public Class TimeLine
        Inherits MapOverlay

        ''' <summary>
        ''' Stacks items vertically from the bottom centre, then derives the covered time range from
        ''' HourGroup records read through a new unit of work.
        ''' </summary>
        Public Sub New()
            MyBase.New
            MyBase.JoiningOrientation = Orientation.Vertical
            MyBase.Alignment = ContentAlignment.BottomCenter
            MyBase.Padding = New Padding(4)
            MyBase.Margin = New Padding(2, 0, 0, 2)
            Dim hgs = New XPQuery(Of HourGroup)(dbHelper.NewUnitOfWork)
            ' If no group is enabled, this list is empty and the Min call below throws
            ' InvalidOperationException, because DateTime is a non-nullable value type.
            Dim hgs1 As List(Of HourGroup) = hgs.Where(Function(h) h.ENABLED = True).Select(Function(h) h).ToList
            ' Each start is moved onto the default DateTime date so only the clock time matters;
            ' starts of 07:00 and 06:30 give a minimum of 06:30.
            Dim minimum As DateTime = hgs1.OrderBy(Function(c) c.Start.Hour).ThenBy(Function(c) c.Start.Minute).Select(Function(mh)
                                                                                                                            Dim _time As New DateTime
                                                                                                                            _time = _time.AddHours(mh.Start.Hour)
                                                                                                                            Return _time.AddMinutes(mh.Start.Minute)
                                                                                                                        End Function).Min
            Dim maximum As DateTime = hgs1.Select(Function(mh)
                                                      Dim _time As New DateTime
                                                      _time = _time.AddHours(mh.Finish.Hour)
                                                      Return _time.AddMinutes(mh.Finish.Minute)
                                                  End Function).Max

            Dim _running As DateTime = minimum
            ' The maximum is excluded, so a range of 06:30 to 08:00 gives slots at 06:30, 07:00
            ' and 07:30. Steps of 30 minutes keep the start's minute offset, so a 06:15 start
            ' never lands on minute 0 and every tick is short.
            Do While _running < maximum
                Dim h As Integer
                If _running.Minute = 0 Then
                    h = 16
                Else
                    h = 4
                End If
                Dim item = New MapOverlayTextItem
                With item
                    .BackgroundStyle.Fill = System.Drawing.Color.Transparent
                    .Size = New System.Drawing.Size(30, 8)
                    .Padding = New Padding(0)
                    .TextAlignment = ContentAlignment.MiddleCenter
                    .JoiningOrientation = Orientation.Horizontal
                    .TextStyle.Font = New Font(AppearanceObject.DefaultFont.FontFamily, 14, FontStyle.Bold)
                End With
                Items.Add(item)

                Dim item3 As New MapOverlayTextItem
                With item3
                    .BackgroundStyle.Fill = System.Drawing.Color.Orange
                    .Size = New System.Drawing.Size(1, h)
                    ' Short ticks get 4 pixels of bottom padding and margin, so a half-hour slot
                    ' takes more space below its tick than a full-hour slot.
                    If h = 4 Then
                        .Padding = New Padding(0, 0, 0, 4)
                    Else
                        .Padding = New Padding(0, 0, 0, 0)
                    End If
                    If (h = 4) Then
                        .Margin = New Padding(0, 0, 0, 4)
                    Else
                        .Margin = New Padding(0, 0, 0, 0)
                    End If
                    .TextAlignment = ContentAlignment.MiddleCenter
                    .JoiningOrientation = Orientation.Horizontal
                    .TextStyle.Font = New Font(AppearanceObject.DefaultFont.FontFamily, 14, FontStyle.Bold)
                End With
                Items.Add(item3)
                _running = _running.AddMinutes(30)
            Loop


        End Sub

    End Class
End Class
