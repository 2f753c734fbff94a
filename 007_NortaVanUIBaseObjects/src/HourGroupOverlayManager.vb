' Builds one map overlay per enabled hour group and adds them all to a map control during
' construction. The constructor stores the supplied group list before it calls GetOverlays, so
' HourGroups queries the database only when that list is Nothing. GetOverlays builds its list once
' and returns the same instances on later calls. If building fails, the error is shown in a
' message box and the cache stays empty, so the next call tries again. Each nested overlay places
' a coloured box to the left of the group's description.
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler

Public Class HourGroupOverlayManager

  Inherits OverlayManagerBase

  ''' <summary>
  ''' The unit of work is created on first use and then kept, so every query from this manager runs
  ''' through the same one.
  ''' </summary>
  Protected Friend ReadOnly Property uow As oUnitOfWork
    Get
      If Equals(_uow, Nothing) Then _uow = dbHelper.NewUnitOfWork
      Return _uow
    End Get
  End Property
  Private _uow As oUnitOfWork
  Public Title As DevExpress.XtraMap.MapOverlay


  Private _HourGroupOverlay As DevExpress.XtraMap.MapOverlay

  ''' <summary>
  ''' Returns four fonts, keyed by name, built from the DevExpress default font family at 26, 11, 10
  ''' and 9 points.
  ''' </summary>
  Protected Overrides Function CreateFonts() As Dictionary(Of String, Font)
    Dim Result As New Dictionary(Of String, Font)
    Result.Add("Apps", New Font(DevExpress.Utils.AppearanceObject.DefaultFont.FontFamily, 26, FontStyle.Bold))
    Result.Add("Pieces", New Font(DevExpress.Utils.AppearanceObject.DefaultFont.FontFamily, 11, FontStyle.Regular))
    Result.Add("Duration", New Font(DevExpress.Utils.AppearanceObject.DefaultFont.FontFamily, 10, FontStyle.Bold))
    Result.Add("Captions", New Font(DevExpress.Utils.AppearanceObject.DefaultFont.FontFamily, 9, FontStyle.Bold))
    Return Result

  End Function

  ''' <summary>
  ''' The order matters here: _groups must be set before GetOverlays runs, otherwise HourGroups
  ''' ignores the caller's list and queries the database.
  ''' </summary>
  Public Sub New(Map As oMapControl, HourGroups As List(Of Data.PersistentObjects.Model.HourGroup))
    _groups = HourGroups
    _Map = Map
    Title = New DevExpress.XtraMap.MapOverlay With {.Alignment = ContentAlignment.MiddleCenter, .Margin = New Padding(0, 12, 0, 0)}
    _Map.Overlays.AddRange(GetOverlays)

  End Sub
  Private ReadOnly Property HourGroupColor As Dictionary(Of System.Guid, DevExpress.XtraMap.MapOverlayImageItem)
    Get
      If Equals(_HourGroupColor, Nothing) Then _HourGroupColor = New Dictionary(Of System.Guid, DevExpress.XtraMap.MapOverlayImageItem)
      Return _HourGroupColor
    End Get
  End Property
  Private _HourGroupColor As Dictionary(Of System.Guid, DevExpress.XtraMap.MapOverlayImageItem)
  Private ReadOnly Property HourGroupApps As Dictionary(Of System.Guid, DevExpress.XtraMap.MapOverlayTextItem)
    Get
      If Equals(_HourGroupApps, Nothing) Then _HourGroupApps = New Dictionary(Of System.Guid, DevExpress.XtraMap.MapOverlayTextItem)
      Return _HourGroupApps
    End Get
  End Property
  Private _HourGroupApps As Dictionary(Of System.Guid, DevExpress.XtraMap.MapOverlayTextItem)
  Private ReadOnly Property HourGroupDescription As Dictionary(Of System.Guid, DevExpress.XtraMap.MapOverlayTextItem)
    Get
      If Equals(_HourGroupDescription, Nothing) Then _HourGroupDescription = New Dictionary(Of System.Guid, DevExpress.XtraMap.MapOverlayTextItem)
      Return _HourGroupDescription
    End Get
  End Property
  Private _HourGroupDescription As Dictionary(Of System.Guid, DevExpress.XtraMap.MapOverlayTextItem)
  Private _Map As DevExpress.XtraMap.MapControl
  ''' <summary>
  ''' An overlay for a single hour group, 70x25 and anchored bottom-left. Its two items join
  ''' horizontally, so they sit side by side.
  ''' </summary>
  Public Class HourGroupOverlay
    Inherits DevExpress.XtraMap.MapOverlay

    Public Sub New(HourGroup As Data.PersistentObjects.Model.HourGroup)
      Size = New Size(70, 25)
      _HourGroup = HourGroup
      JoiningOrientation = Orientation.Vertical
      Me.Alignment = ContentAlignment.BottomLeft
      Me.Padding = New Padding(4)
      Me.Margin = New Padding(2, 0 ,0 , 2)

      ' Apps is added first, so the coloured box appears to the left of the description.
      Items.AddRange(New Object() {Me.Apps, Me.Desc})

    End Sub

    ReadOnly Property HourGroup As Data.PersistentObjects.Model.HourGroup
      Get
        Return _HourGroup
      End Get
    End Property
    Private _HourGroup As Data.PersistentObjects.Model.HourGroup

    ReadOnly Property Desc As DevExpress.XtraMap.MapOverlayTextItem
      Get
        If Equals(_Desc, Nothing) Then
          _Desc = New DevExpress.XtraMap.MapOverlayTextItem
          With _Desc
            .Text = HourGroup.DESCRIPTION
            .Size = New Size(50, 23)
            .Padding = New System.Windows.Forms.Padding(2)
            .TextAlignment = ContentAlignment.MiddleLeft
            .JoiningOrientation = Orientation.Horizontal
          End With
        End If
        Return _Desc
      End Get

    End Property
    Private _Desc As DevExpress.XtraMap.MapOverlayTextItem
    ReadOnly Property Apps As DevExpress.XtraMap.MapOverlayTextItem
      Get
        If Equals(_Apps, Nothing) Then
          _Apps = New DevExpress.XtraMap.MapOverlayTextItem
          With _Apps
            ' COLOR and ForeColor are stored as integer ARGB values and turned back into colours
            ' here. Text starts as Nothing, so the box shows only its fill until a caller sets the
            ' text.
            .BackgroundStyle.Fill = Color.FromArgb(CType(HourGroup.COLOR, Integer))
            .Size = New Size(25, 23)
            .Padding = New System.Windows.Forms.Padding(1)
            .TextAlignment = ContentAlignment.MiddleCenter
            .JoiningOrientation = Orientation.Horizontal
            .TextStyle.Font = New Font(DevExpress.Utils.AppearanceObject.DefaultFont.FontFamily, 14, FontStyle.Bold)
            .TextStyle.TextColor = Color.FromArgb(CType(HourGroup.ForeColor, Integer))
            .Text = Nothing
          End With
        End If
        Return _Apps
      End Get

    End Property
    Private _Apps As DevExpress.XtraMap.MapOverlayTextItem
    Private _Color As DevExpress.XtraMap.MapOverlayTextItem
    ''' <summary>
    ''' Exposes the persistent OID, which gives each overlay a key that stays the same from one
    ''' query to the next.
    ''' </summary>
    Public ReadOnly Property ID As Guid
      Get
        Return Me.HourGroup.OID
      End Get
    End Property
  End Class
  Private ReadOnly Property HourGroups As List(Of Data.PersistentObjects.Model.HourGroup)
    Get
      If Equals(_groups, Nothing) Then
        Try
          ' Only enabled groups are fetched. The list is then sorted in memory by start hour and
          ' then start minute, so 08:30 comes before 09:00, which comes before 09:15.
          _groups = (From h As Data.PersistentObjects.Model.HourGroup In New XPQuery(Of Data.PersistentObjects.Model.HourGroup)(uow) Where h.ENABLED = True Select h).ToList.OrderBy(Function(c) c.Start.Hour).ThenBy(Function(c) c.Start.Minute).ToList
        Catch ex As Exception
          Throw ex
        End Try
      End If
      Return _groups
    End Get
  End Property
  Private _groups As List(Of Data.PersistentObjects.Model.HourGroup)
  Public Function GetOverlays() As List(Of HourGroupOverlay)
    If Equals(_Overlays, Nothing) Then
      Try
        ' The ENABLED filter is applied again, so a caller-supplied list is also reduced to
        ' enabled groups. Ties on start time are broken by finish time: 08:00–12:00 comes before
        ' 08:00–14:00.
        _Overlays = (From hg As Data.PersistentObjects.Model.HourGroup
                    In HourGroups Where hg.ENABLED
                    Order By hg.Start.Hour, hg.Start.Minute, hg.Finish.Hour, hg.Finish.Minute
                    Select New HourGroupOverlay(hg)).ToList

      Catch ex As Exception
        ' The exception is reported rather than rethrown, so _Overlays stays Nothing and the
        ' method returns Nothing this time.
        UIHelper.ShowMessageBox("Εγκατάσταση ωραρίων", ex)
      End Try
    End If
    Return _Overlays
  End Function

  Private _Overlays As List(Of HourGroupOverlay)
End Class
