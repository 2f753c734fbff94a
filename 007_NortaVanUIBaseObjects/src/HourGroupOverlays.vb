' Shows every hour group in the database as a clickable map overlay, ordered by start and then by
' finish. Each overlay has a caption in the group's colour with a thin indicator bar joined
' beneath it. HourGroupOverlays holds the current selection. Each overlay asks its parent whether
' it is the selected one and colours its indicator from the answer. Setting SelectedHourGroup
' repaints every indicator. HourGroupOverlayTextItem keeps a reference to its overlay, so code
' that receives an item can reach its hour group.
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler

Public Class HourGroupOverlays
  Inherits OverlayManagerBase
  Private ReadOnly Property uow As oUnitOfWork
    Get
      If Equals(_uow, Nothing) Then _uow = dbHelper.NewUnitOfWork
      Return _uow
    End Get
  End Property

  Private _uow As oUnitOfWork
  Event OverlayClicked()
  Protected Overrides Function CreateFonts() As Dictionary(Of String, Font)
    Dim Result As New Dictionary(Of String, Font)
    ' One font, 72-point bold, in the default DevExpress family.
    Result.Add("DayCaption", New Font(DevExpress.Utils.AppearanceObject.DefaultFont.FontFamily, 72, FontStyle.Bold))
    Return Result
  End Function
  Private ReadOnly Property HourGroups As List(Of HourGroupOverlay)
    Get
      If Equals(_HourGroups, Nothing) Then
        ' There is no ENABLED filter here, unlike the manager. Me is passed to each overlay so
        ' that IsSelected can compare it against this object's selection.
        _HourGroups = (From i As Data.PersistentObjects.Model.HourGroup In New XPQuery(Of Data.PersistentObjects.Model.HourGroup)(uow) Order By i.Start, i.Finish Select New HourGroupOverlay(Me, i)).ToList
      End If
      Return _HourGroups
    End Get
  End Property
  Private _HourGroups As List(Of HourGroupOverlay)
  Public Function GetOverlays() As List(Of HourGroupOverlay)
    Return HourGroups
  End Function
  ''' <summary>
  ''' Paints each indicator: half-transparent red for the selected overlay, and for all others the
  ''' faint gray built from alpha 32.
  ''' </summary>
  Private Sub SetDefaultStyleLevelItems()
    For Each HourGroup As HourGroupOverlay In HourGroups
      HourGroup.Icon.BackgroundStyle.Fill = If(HourGroup.IsSelected, HourGroup.SelectedColor, HourGroup.ChooseLevelBackgroundColor)
    Next
  End Sub
  ''' <summary>
  ''' The setter requires a non-Nothing value. The field is assigned before the repaint, so
  ''' IsSelected already reflects the new choice. The chosen item then also gets its hover fill set
  ''' to match.
  ''' </summary>
  Public Property SelectedHourGroup As HourGroupOverlay
    Get
      Return _SelectedHourGroup
    End Get
    Set(value As HourGroupOverlay)
      _SelectedHourGroup = value
      Call SetDefaultStyleLevelItems()
      value.Icon.BackgroundStyle.Fill = If(value.IsSelected, value.SelectedColor, value.ChooseLevelBackgroundColor)
      value.Icon.HotTrackedStyle.Fill = If(value.IsSelected, value.SelectedColor, value.ChooseLevelBackgroundColor)
    End Set
  End Property
  Protected Friend _SelectedHourGroup As HourGroupOverlay
End Class

Public Class HourGroupOverlay
  Inherits DevExpress.XtraMap.MapOverlay

  Public Sub New(Parent As HourGroupOverlays, HourGroup As Data.PersistentObjects.Model.HourGroup)


    _Parent = Parent
    _HourGroup = HourGroup

    Me.Alignment = ContentAlignment.BottomCenter
    Me.Margin = New Padding(0, 10, 0, 10)

    ' The Icon is joined vertically, so it sits beneath the Caption.
    Items.AddRange(New DevExpress.XtraMap.MapOverlayTextItem() {Caption, Icon})

  End Sub
  Protected Friend ReadOnly HotTrackedColor As Color = Color.FromArgb(128, 135, 135, 135)
  ''' <summary>
  ''' 128 \ 4 uses integer division and gives alpha 32, so unselected indicators are nearly
  ''' transparent after a repaint.
  ''' </summary>
  Protected Friend ReadOnly ChooseLevelBackgroundColor As Color = Color.FromArgb(128 \ 4, Color.Gray)
  Protected Friend ReadOnly SelectedColor As Color = Color.FromArgb(128, Color.Red)

  Public ReadOnly Property Caption As HourGroupOverlayTextItem
    Get
      If Equals(_Caption, Nothing) Then
        _Caption = New HourGroupOverlayTextItem(Me) With {.Text = _HourGroup.DESCRIPTION, .TextAlignment = ContentAlignment.MiddleCenter}
        With _Caption
          ' Height 0 with 10 pixels of vertical padding leaves the text and padding to set the
          ' item's height. The width of 65 is reused by Icon.
          .Size = New Size(65, 0)
          ' The stored colour is forced to full opacity, and hovering shows it at alpha 128.
          .BackgroundStyle.Fill = Color.FromArgb(255, Color.FromArgb(CType(HourGroup.COLOR, Integer)))
          .Padding = New System.Windows.Forms.Padding(0, 10, 0, 10)
          .HotTrackedStyle.Fill = Color.FromArgb(128, Color.FromArgb(CType(HourGroup.COLOR, Integer)))
        End With
      End If
      Return _Caption
    End Get

  End Property
  Protected _Caption As HourGroupOverlayTextItem
  Public ReadOnly Property Icon As HourGroupOverlayTextItem
    Get
      If Equals(_Icon, Nothing) Then
        _Icon = New HourGroupOverlayTextItem(Me) With {.JoiningOrientation = Orientation.Vertical, .TextAlignment = ContentAlignment.MiddleCenter}
        With _Icon
          ' Reading Caption here builds the Caption if it does not exist yet, so both items end up
          ' 65 pixels wide and the indicator is 7 pixels tall.
          .Size = New Size(Caption.Size.Width, 7)
          ' SelectedIconColor is read only once, when the item is created. After that, the colour
          ' changes only through the SelectedHourGroup setter.
          .BackgroundStyle.Fill = Me.SelectedIconColor
          .HotTrackedStyle.Fill = Me.SelectedIconColor
        End With
      End If
      Return _Icon
    End Get
  End Property

  Protected _Icon As HourGroupOverlayTextItem
  Public ReadOnly Property HourGroup As Data.PersistentObjects.Model.HourGroup
    Get
      Return _HourGroup
    End Get
  End Property
  Protected _HourGroup As Data.PersistentObjects.Model.HourGroup
  Protected _Parent As HourGroupOverlays
  ''' <summary>
  ''' This is a reference comparison, so only this exact overlay instance counts as selected.
  ''' </summary>
  Protected Friend ReadOnly Property IsSelected As Boolean
    Get
      Return _Parent.SelectedHourGroup Is Me
    End Get
  End Property
  Protected ReadOnly Property SelectedIconColor As Color
    Get
      Select Case Me.IsSelected
        Case False
          ' Before any selection has been made, an unselected indicator is gray at alpha 128.
          ' After the first repaint it switches to ChooseLevelBackgroundColor, which uses alpha
          ' 32.
          Return Color.FromArgb(128, 135, 135, 135)
        Case True
          Return SelectedColor
      End Select
    End Get
  End Property

  ''' <summary>
  ''' A text item that carries its owning overlay, so an item can be traced back to its hour group.
  ''' </summary>
  Public Class HourGroupOverlayTextItem
    Inherits DevExpress.XtraMap.MapOverlayTextItem

    Public Sub New(Parent As HourGroupOverlay)
      _Parent = Parent
    End Sub
    Public ReadOnly Property Parent As HourGroupOverlay
      Get
        Return _Parent
      End Get
    End Property
    Private _Parent As HourGroupOverlay
    Public ReadOnly Property HourGroup As Data.PersistentObjects.Model.HourGroup
      Get
        Return Parent.HourGroup
      End Get

    End Property
  End Class
End Class
