' Builds a wide dim-gray tile that shows a cart image and two large numeric counters on a
' DevExpress tile control. Each display element is created by a private read-only property the
' first time it is read, then cached in its backing field, so every later read returns the same
' configured instance. The constructor clears any default elements and adds three of them in a
' fixed order. The Carpets setter writes straight into the cached counter element, so callers
' update the tile by setting Carpets after construction.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports NortaVan.Data.PersistentObjects

Public Class TileCarpetSums
    Inherits TileItem
#Region "Fields"
    ''' <summary>
    ''' Backing fields for the lazily built elements; each stays Nothing until its property is first
    ''' read, after which the same instance is reused.
    ''' </summary>
    Private _dx_tle_image As TileItemElement
    Private _dx_tle_Carpets As TileItemElement
    Private _dx_tle_Ready As TileItemElement
    Private _dx_tle_HourFrom As TileItemElement
    Private _dx_tle_HourTo As TileItemElement
    Private _dx_tle_Remarks As TileItemElement


    Private _Datasource As Model.Appointment
#End Region
#Region "Public properties"
    ''' <summary>
    ''' The image is placed manually at (-8, -8), so it overlaps the top-left edge, and it is zoomed
    ''' into a 64 by 64 box; MaxWidth 64 keeps the element no wider than that box.
    ''' </summary>
    Private ReadOnly Property dx_tle_image As TileItemElement
        Get
            If _dx_tle_image Is Nothing Then
                _dx_tle_image = New TileItemElement
                With _dx_tle_image
                    .ImageAlignment = TileItemContentAlignment.Manual
                    .Image = NortaVan.Core.Resources.OtherIcons.shopping_cart
                    .ImageLocation = New Point(-8, -8)
                    .ImageScaleMode = TileItemImageScaleMode.ZoomOutside
                    .ImageSize = New Size(64, 64)
                    .MaxWidth = 64
                End With
            End If
            Return _dx_tle_image
        End Get
    End Property
    ''' <summary>
    ''' Large counter at (0, 40), below the image area. It starts as "0" until Carpets is set, and
    ''' MaxWidth 160 caps how far the number can extend to the right.
    ''' </summary>
    Private ReadOnly Property dx_tle_Carpets As TileItemElement
        Get
            If _dx_tle_Carpets Is Nothing Then
                _dx_tle_Carpets = New TileItemElement
                With _dx_tle_Carpets
                    .Appearance.Normal.Font = New Font("Segoe UI Light", 28)
                    .Appearance.Normal.Options.UseFont = True
                    .MaxWidth = 160
                    .Text = "0"
                    .TextAlignment = TileItemContentAlignment.Manual
                    .TextLocation = New Point(0, 40)
                End With
            End If
            Return _dx_tle_Carpets
        End Get
    End Property
    ''' <summary>
    ''' Second counter at (0, 80), 40 pixels below the carpet counter. Unlike that counter, it turns
    ''' on text options for wrapping and ellipsis trimming, so text that does not fit its 220-pixel
    ''' width wraps or is cut with an ellipsis instead of spilling over.
    ''' </summary>
    Private ReadOnly Property dx_tle_Ready As TileItemElement
        Get
            If _dx_tle_Ready Is Nothing Then
                _dx_tle_Ready = New TileItemElement
                With _dx_tle_Ready
                    .Appearance.Normal.Font = New Font("Segoe UI Light", 28)
                    .Appearance.Normal.Options.UseFont = True
                    .Appearance.Normal.Options.UseTextOptions = True
                    .Appearance.Normal.TextOptions.Trimming = Trimming.EllipsisCharacter
                    .Appearance.Normal.TextOptions.WordWrap = WordWrap.Wrap
                    .MaxWidth = 220
                    .Text = "0"
                    .TextAlignment = TileItemContentAlignment.Manual
                    .TextLocation = New Point(0, 80)
                End With
            End If
            Return _dx_tle_Ready
        End Get
    End Property
    Private ReadOnly Property dx_tle_HourFrom As TileItemElement
        Get
            If _dx_tle_HourFrom Is Nothing Then
                _dx_tle_HourFrom = New TileItemElement
                With _dx_tle_HourFrom
                    .Appearance.Normal.Font = New Font("Segoe WP SemiLight", 26)
                    .Appearance.Normal.Options.UseFont = True
                    .MaxWidth = 90
                    .Text = "12:00"
                    .TextAlignment = TileItemContentAlignment.Manual
                    .TextLocation = New Point(60, 40)
                End With
            End If
            Return _dx_tle_HourFrom
        End Get
    End Property
    Private ReadOnly Property dx_tle_HourTo As TileItemElement
        Get
            If _dx_tle_HourTo Is Nothing Then
                _dx_tle_HourTo = New TileItemElement
                With _dx_tle_HourTo
                    .Appearance.Normal.Font = New Font("Segoe WP SemiLight", 26)
                    .Appearance.Normal.Options.UseFont = True
                    .MaxWidth = 90
                    .Text = "14:00"
                    .TextAlignment = TileItemContentAlignment.Manual
                    .TextLocation = New Point(150, 40)
                End With
            End If
            Return _dx_tle_HourTo
        End Get
    End Property
    Private ReadOnly Property dx_tle_Remarks As TileItemElement
        Get
            If _dx_tle_Remarks Is Nothing Then
                _dx_tle_Remarks = New TileItemElement
                With _dx_tle_Remarks
                    .Text = "Τηλέφωνο μία ώρα πρίν"
                    .TextAlignment = TileItemContentAlignment.Manual
                    .TextLocation = New Point(60, 90)
                End With
            End If
            Return _dx_tle_Remarks
        End Get
    End Property
    Public Property Datasource As Model.Appointment
        Get
            Return _Datasource
        End Get
        Set(value As Model.Appointment)
            _Datasource = value
            If Not Object.Equals(_Datasource, Nothing) Then
            End If
        End Set
    End Property

    ''' <summary>
    ''' Write-only. The integer is converted implicitly to its string form, so setting 12 shows
    ''' "12". Because it goes through dx_tle_Carpets, it updates the very element the constructor
    ''' already put on the tile.
    ''' </summary>
    Public WriteOnly Property Carpets As Integer
        Set(value As Integer)
            dx_tle_Carpets.Text = value
        End Set
    End Property
#End Region
    Public Sub New()
        ' Clears whatever elements the base TileItem holds, so only the elements added below
        ' remain, in the order of the Add calls.
        Elements.Clear()
        ItemSize = TileItemSize.Wide
        ' Back and border share one colour, so the border blends into the fill; the Use flags make
        ' these colours override the default appearance.
        AppearanceItem.Normal.BackColor = Color.DimGray
        AppearanceItem.Normal.BorderColor = Color.DimGray
        AppearanceItem.Normal.Options.UseBackColor = True
        AppearanceItem.Normal.Options.UseBorderColor = True
        ' Reading each property here creates and caches its element, so later setters such as
        ' Carpets change the same instance that is shown.
        Elements.Add(dx_tle_image)
        Elements.Add(dx_tle_Carpets)
        Elements.Add(dx_tle_Ready)
    End Sub
End Class
