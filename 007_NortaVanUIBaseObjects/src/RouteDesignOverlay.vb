' Builds a bottom-left strip of seven day-of-week overlays for the route design map, one per
' DayOfWeek value, and tracks which day is selected. RouteDesignOverlay creates the DayOverlay
' list lazily and owns the current selection. Each DayOverlay reads that selection back through
' its parent to decide its colors. Each DayOverlay stacks two DayOverlayTextItem parts: a caption
' with the local day name and a narrow colored icon strip. Setting SelectedDay first resets every
' day's icon background, then repaints the chosen one.
Imports System.Drawing
Imports DevExpress.XtraMap
Imports System.Windows.Forms

Public Class RouteDesignOverlay

    Inherits OverlayManagerBase

    Public Event OverlayClicked()
    Public Event OverlayHotTracked()

    ''' <summary>
    ''' Supplies the base class's named font set; here only one entry, "DayCaption", a 72-point bold
    ''' font in the default DevExpress appearance family.
    ''' </summary>
    Protected Overrides Function CreateFonts() As Dictionary(Of String, Font)
        CreateFonts = New Dictionary(Of String, Font)
        CreateFonts.Add("DayCaption", New Font(DevExpress.Utils.AppearanceObject.DefaultFont.FontFamily, 72, FontStyle.Bold))
    End Function

    Private _Days As List(Of DayOverlay)

    ''' <summary>
    ''' The list is built on first access and reused afterwards, so each DayOverlay is created once
    ''' per RouteDesignOverlay.
    ''' </summary>
    Private ReadOnly Property Days As List(Of DayOverlay)
        Get
            If _Days Is Nothing Then
                ' Enum.GetValues returns Sunday (0) through Saturday (6), so index 0 is Sunday;
                ' each boxed value converts implicitly to the DayOfWeek constructor parameter.
                _Days = [Enum].GetValues(GetType(DayOfWeek)).Cast(Of Object).Select(Function(i) New DayOverlay(Me, i)).ToList
                With _Days
                    ' Only the first day (Sunday) gets a 10-pixel bottom margin on top of the left
                    ' margin every DayOverlay sets in its constructor.
                    .Item(0).Margin = New Padding(10, 0, 0, 10)
                End With
            End If
            Return _Days
        End Get
    End Property

    Public Function GetDaysOverlays() As List(Of DayOverlay)
        Return Days
    End Function
    Protected Friend _SelectedDay As DayOverlay
    Public Property SelectedDay As DayOverlay
        Get
            Return _SelectedDay
        End Get
        Set(value As DayOverlay)
            ' The field must be assigned before the restyle below, because IsSelected compares
            ' against it; after this line value.IsSelected is true, so both fills resolve to
            ' SelectedColor.
            _SelectedDay = value
            SetDefaultStyleLevelItems()
            value.Icon.BackgroundStyle.Fill = If(value.IsSelected, value.SelectedColor, value.ChooseLevelBackgroundColor)
            value.Icon.HotTrackedStyle.Fill = If(value.IsSelected, value.SelectedColor, value.ChooseLevelBackgroundColor)
        End Set
    End Property

    ''' <summary>
    ''' Only BackgroundStyle is reset here, so days that were selected before lose the red
    ''' background but keep whatever HotTrackedStyle fill was set last.
    ''' </summary>
    Private Sub SetDefaultStyleLevelItems()
        For Each overlayLevel In Days
            overlayLevel.Icon.BackgroundStyle.Fill = If(overlayLevel.IsSelected, overlayLevel.SelectedColor, overlayLevel.ChooseLevelBackgroundColor)
        Next
    End Sub

End Class

Public Class DayOverlay
    Inherits MapOverlay

    Protected Friend ReadOnly HotTrackedColor As Color = Color.FromArgb(128, 135, 135, 135)
    Protected Friend ReadOnly ChooseLevelBackgroundColor As Color = Color.FromArgb(32, Color.Gray)
    Protected Friend ReadOnly SelectedColor As Color = Color.FromArgb(128, Color.Red)

    Protected _Parent As RouteDesignOverlay
    Protected _Day As DayOfWeek
    Protected _Caption As DayOverlayTextItem
    Protected _Icon As DayOverlayTextItem

    ''' <summary>
    ''' Indexed directly by the DayOfWeek value, so the order must stay Sunday-first to match the
    ''' enum (e.g. Monday = 1 picks the second entry).
    ''' </summary>
    Private LocalDays As String() = {"Κυριακή", "Δευτέρα", "Τρίτη", "Τετάρτη", "Πέμπτη", "Παρασκευή", "Σάββατο"}

    Public Sub New(Parent As RouteDesignOverlay, Day As DayOfWeek)
        _Parent = Parent
        _Day = Day
        Alignment = ContentAlignment.BottomLeft
        JoiningOrientation = Orientation.Vertical
        Margin = New Padding(10, 0, 0, 0)
        ' Reading Caption before Icon matters: the Icon getter sizes itself from
        ' Caption.Size.Height, and both getters create their items on first read.
        Items.AddRange({Caption, Icon})
    End Sub

    Public Class DayOverlayTextItem
        Inherits MapOverlayTextItem

        Private _Parent As DayOverlay

        Public Sub New(Parent As DayOverlay)
            _Parent = Parent
        End Sub

        Public ReadOnly Property Parent As DayOverlay
            Get
                Return _Parent
            End Get
        End Property

        Public ReadOnly Property Day As DayOfWeek
            Get
                Return Parent.Day
            End Get
        End Property
    End Class

    Public ReadOnly Property Caption As DayOverlayTextItem
        Get
            If _Caption Is Nothing Then
                _Caption = New DayOverlayTextItem(Me) With {
                    .Text = LocalDays(_Day),
                    .TextAlignment = ContentAlignment.MiddleLeft
                }
                With _Caption
                    .Size = New Size(70, 30)
                    .Padding = New Padding(10, 0, 10, 0)
                    .HotTrackedStyle.Fill = Color.FromArgb(128, 135, 135, 135)
                End With
            End If
            Return _Caption
        End Get
    End Property

    Public ReadOnly Property Icon As DayOverlayTextItem
        Get
            If _Icon Is Nothing Then
                _Icon = New DayOverlayTextItem(Me) With {
                .JoiningOrientation = Orientation.Horizontal,
                .TextAlignment = ContentAlignment.MiddleCenter
            }
                With _Icon
                    ' A 7-pixel-wide strip as tall as the caption (30), so it reads as a colored
                    ' bar beside the day name.
                    .Size = New Size(7, Caption.Size.Height)
                    .BackgroundStyle.Fill = SelectedIconColor
                    .HotTrackedStyle.Fill = SelectedIconColor
                End With
            End If
            Return _Icon
        End Get
    End Property

    Public ReadOnly Property Day As DayOfWeek
        Get
            Return _Day
        End Get
    End Property

    Protected Friend ReadOnly Property IsSelected As Boolean
        Get
            Return _Parent.SelectedDay Is Me
        End Get
    End Property
    ''' <summary>
    ''' Evaluated only when Icon is first built; during construction this overlay cannot yet be the
    ''' parent's selection, so the initial fill is the semi-transparent gray.
    ''' </summary>
    Protected ReadOnly Property SelectedIconColor As Color
        Get
            Select Case IsSelected
                Case True : SelectedIconColor = SelectedColor
                Case Else : SelectedIconColor = Color.FromArgb(128, 135, 135, 135)
            End Select
        End Get
    End Property

End Class
