' Builds a WindowsUI Tile for a module launcher from constructor arguments: fill colour, image,
' title and, in the longer constructor, description, tip, optional frames and fore colour. Both
' constructors copy their arguments into private fields before reading any element property. Each
' element property builds its TileItemElement on first access from those fields and caches it, so
' the fields must be set before that first read, and later field changes never reach the tile. The
' long constructor either builds two frames that the tile cycles through or adds title, image and
' tip directly. The short one adds the image and, for most sizes, a small caption.
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors


Public Class ModuleTile

    Inherits Tile

    ''' <summary>
    ''' Constructor arguments are kept as fields because the lazy element getters read them when
    ''' they first build their elements.
    ''' </summary>
    Dim GroupTxt As String
    Dim BackColor As Color
    Dim Image As Image
    Dim Title As String
    Dim Description As String
    Dim Tip As String
    Dim Size As TileItemSize
    Dim UseFrames As Boolean

    ''' <summary>
    ''' Description is shown only when UseFrames is True, and Tip only when it is False.
    ''' </summary>
    Public Sub New(ByVal Container As ComponentModel.Container, ByVal Name As String, ByVal Group As String, ByVal Size As DevExpress.XtraEditors.TileItemSize, ByVal BackColor As Color, ByVal Image As System.Drawing.Image, ByVal Title As String, ByVal Description As String, Optional ByVal Tip As String = Nothing, Optional ByVal UseFrames As Boolean = False, Optional ByVal ForeColor As Color = Nothing)

        MyBase.New(Container)

        Me.Name = Name
        Me.GroupTxt = Group
        Me.Size = Size
        Me.BackColor = BackColor
        Me.Image = Image
        Me.Title = Title
        Me.Description = Description
        Me.Tip = Tip
        Me.UseFrames = UseFrames

        Me.Group = GroupTxt

        MyBase.Properties.ItemSize = Size
        ' Frames switch every 6000 ms, that is every six seconds.
        MyBase.Properties.FrameAnimationInterval = 6000

        With MyBase.Appearances
            With .Normal
                ' The border takes the fill colour too, so the tile reads as one flat block.
                .BackColor = BackColor
                .BorderColor = BackColor
                If Not Equals(ForeColor, Nothing) Then .ForeColor = ForeColor
            End With
        End With


        ' Frame mode: the tile alternates between an image-plus-title frame and a
        ' title-plus-description frame instead of showing fixed elements.
        If UseFrames Then

            Dim Frame1 As New DevExpress.XtraEditors.TileItemFrame
            With Frame1

                .Elements.Add(dx_tle_Image)
                .Elements.Add(dx_tle_Title)

            End With

            Dim Frame2 As New DevExpress.XtraEditors.TileItemFrame
            With Frame2

                ' This is the same cached title instance as in the first frame, so both frames
                ' share its text and appearance.
                .Elements.Add(dx_tle_Title)
                .Elements.Add(dx_tle_Description)

            End With

            MyBase.Frames.Add(Frame1)
            MyBase.Frames.Add(Frame2)

        Else

            ' Without frames, title, image and tip show together: title at top-left, tip at
            ' bottom-left, image centred.
            MyBase.Elements.Add(dx_tle_Title)
            MyBase.Elements.Add(dx_tle_Image)
            MyBase.Elements.Add(dx_tle_Tip)

        End If

        ' ZoomInside scales a background image to fit the tile while keeping its proportions,
        ' centred by the next setting.
        MyBase.Properties.BackgroundImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        MyBase.Properties.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter

    End Sub

    ''' <summary>
    ''' Short constructor for image tiles: no description, tip, frames or fore colour.
    ''' </summary>
    Public Sub New(ByVal Container As ComponentModel.Container, ByVal Name As String, ByVal Group As String, ByVal Size As DevExpress.XtraEditors.TileItemSize, ByVal BackColor As Color, ByVal Image As System.Drawing.Image, ByVal Title As String)

        MyBase.New(Container)

        Me.Name = Name
        Me.GroupTxt = Group
        Me.Size = Size
        Me.BackColor = BackColor
        Me.Image = Image
        Me.Group = GroupTxt

        MyBase.Properties.ItemSize = Size

        ' Title must be set before the element properties are first read below. The caption getter
        ' copies Title only once, so setting it after the Elements.Add calls would leave the
        ' caption without the title.
        Me.Title = Title

        With MyBase.Appearances
            With .Normal
                .BackColor = BackColor
                .BorderColor = BackColor
            End With
        End With

        MyBase.Elements.Add(dx_tle_Image)
        ' When ItemSize equals 1, only the image is added. For every other size, a 9 pt caption
        ' strip is added along the bottom.
        If MyBase.Properties.ItemSize = 1 Then
        Else
            MyBase.Elements.Add(dx_tle_SmallTitle)
        End If

        ' NoScale draws a background image at its own pixel size, centred, unlike the ZoomInside
        ' used by the full constructor.
        MyBase.Properties.BackgroundImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        MyBase.Properties.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter

    End Sub

    Private _dx_tle_Image As TileItemElement
    Private ReadOnly Property dx_tle_Image As TileItemElement
        Get
            If _dx_tle_Image Is Nothing Then
                _dx_tle_Image = New TileItemElement
                With _dx_tle_Image
                    With .Appearance
                        With .Normal
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI Semibold", 16, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                        With .Hovered
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI Semibold", 16, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                        With .Selected
                            .Font = New Font("Segoe UI Semibold", 16, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                    End With

                    ' Reads the Image field, so the constructor must have stored it before this
                    ' getter first runs.
                    .Image = Image
                    .ImageAlignment = TileItemContentAlignment.MiddleCenter
                    ' The image box follows the Size field: Default, Medium, Wide and Large get
                    ' 128×128, and Small gets 48×48. ZoomInside fits the picture inside that box
                    ' without distortion. Any other size value leaves ImageSize unset.
                    Select Case Size
                        Case TileItemSize.Default, TileItemSize.Medium, TileItemSize.Wide, TileItemSize.Large
                            .ImageScaleMode = TileItemImageScaleMode.ZoomInside
                            .ImageSize = New Size(128, 128)
                        Case TileItemSize.Small
                            .ImageScaleMode = TileItemImageScaleMode.ZoomInside
                            .ImageSize = New Size(48, 48)
                    End Select
                End With
            End If
            Return _dx_tle_Image
        End Get
    End Property

    Private _dx_tle_Title As TileItemElement
    Private ReadOnly Property dx_tle_Title As TileItemElement
        Get
            If _dx_tle_Title Is Nothing Then
                _dx_tle_Title = New TileItemElement
                With _dx_tle_Title
                    With .Appearance
                        With .Normal

                            ' The title grows from 14 pt when idle to 16 pt when hovered or
                            ' selected.
                            .Font = New Font("Segoe UI Semibold", 14, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                        With .Hovered
                            .Font = New Font("Segoe UI Semibold", 16, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                        With .Selected
                            .Font = New Font("Segoe UI Semibold", 16, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                    End With
                    ' Text is copied from the Title field once, on first build. Changing Title
                    ' afterwards does not update the tile.
                    .Text = Title
                    .TextAlignment = TileItemContentAlignment.TopLeft
                End With
            End If
            Return _dx_tle_Title
        End Get
    End Property

    Private _dx_tle_SmallTitle As TileItemElement
    Private ReadOnly Property dx_tle_SmallTitle As TileItemElement
        Get
            If _dx_tle_SmallTitle Is Nothing Then
                _dx_tle_SmallTitle = New TileItemElement
                With _dx_tle_SmallTitle
                    With .Appearance
                        With .Normal
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI Semibold", 9, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                            .Options.UseFont = True
                            ' UseTextOptions lets the trimming and wrap settings above take effect
                            ' for this state.
                            .Options.UseTextOptions = True
                        End With
                        With .Hovered
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI Semibold", 9, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                        End With
                        With .Selected
                            .Font = New Font("Segoe UI Semibold", 9, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                            .Options.UseFont = True
                            .Options.UseTextOptions = True
                        End With
                    End With
                    .Text = Title
                    .TextAlignment = TileItemContentAlignment.BottomLeft
                    ' This makes a caption strip: anchored bottom-left, stretched across the tile
                    ' width and fixed at 15 px high. TextLocation then nudges the text 7 px left
                    ' and 3 px down.
                    .StretchHorizontal = True
                    .Height = 15
                    .TextLocation = New Point(-7, 3)
                End With
            End If
            Return _dx_tle_SmallTitle
        End Get
    End Property

    Private _dx_tle_Tip As TileItemElement
    Private ReadOnly Property dx_tle_Tip As TileItemElement
        Get
            If _dx_tle_Tip Is Nothing Then
                _dx_tle_Tip = New TileItemElement
                With _dx_tle_Tip
                    With .Appearance
                        With .Normal
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI Semibold", 9, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                        With .Hovered
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI Semibold", 9, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                        With .Selected
                            .Font = New Font("Segoe UI Semibold", 9, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                    End With
                    ' Tip comes from an optional argument whose default is Nothing.
                    .Text = Tip
                    .TextAlignment = TileItemContentAlignment.BottomLeft
                    ' Uses the same 7 px left offset as the small caption, so bottom-left texts
                    ' line up across tiles.
                    .TextLocation = New Point(-7, 0)
                End With
            End If
            Return _dx_tle_Tip
        End Get
    End Property

    Private _dx_tle_Description As TileItemElement
    Private ReadOnly Property dx_tle_Description As TileItemElement
        Get
            If _dx_tle_Description Is Nothing Then
                _dx_tle_Description = New TileItemElement
                With _dx_tle_Description
                    With .Appearance
                        With .Normal
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI Semibold", 9, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            ' NoWrap with ellipsis keeps the description on a single line, cut
                            ' with "…" when it is wider than the tile.
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
                            .Options.UseFont = True
                        End With
                        With .Hovered
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI Semibold", 9, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
                            .Options.UseFont = True
                        End With
                        With .Selected
                            .Font = New Font("Segoe UI Semibold", 9, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
                            .Options.UseFont = True
                        End With
                    End With
                    .Text = Description
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    ' Drawn 30 px below the top-left anchor, so it sits under the title that
                    ' shares this frame.
                    .TextLocation = New Point(-7, 30)
                End With
            End If
            Return _dx_tle_Description
        End Get
    End Property

End Class
