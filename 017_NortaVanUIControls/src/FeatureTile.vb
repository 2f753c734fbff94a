' Builds a DevExpress WindowsUI tile that shows a feature as a coloured tile with an image, a
' title and more text, using TileItemElement objects that private read-only properties create on
' demand. Each property reads the private fields only once, on first access, and caches what it
' built, so each constructor fills the fields before it adds elements. The first constructor
' either animates between two frames (image with title, then title with description) or shows
' title, image and tip together. The second shows only the image and a small bottom-left title.
' Both give the tile background and border one colour and centre the background image.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports System.Drawing
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Core.General


Public Class FeatureTile
    Inherits Tile

    ''' <summary>
    ''' Holds the group caption between reading and assigning the tile's Group. The other fields
    ''' feed the element properties and are read only when an element is first built, so a later
    ''' change to a field does not reach an element already created.
    ''' </summary>
    Dim GroupTxt As String
    Dim BackColor As Color
    Dim Image As Image
    Dim Title As String
    Dim Description As String

    Dim Tip As String
    Dim Size As TileItemSize
    ''' <summary>
    ''' Chooses the layout in the first constructor: True gives two animated frames, False gives one
    ''' static set of elements.
    ''' </summary>
    Dim UseFrames As Boolean

    Public Sub New(Feature As Feature)
        MyBase.New()
        Name = Name
        GroupTxt = Group
        Size = Size
        BackColor = BackColor
        Image = Image

        Title = Title
        Description = Description
        Tip = Tip
        UseFrames = UseFrames

        Group = GroupTxt
        Properties.ItemSize = Size
        ' The frame animation interval is in milliseconds, so when frames are used each of the two
        ' frames stays about six seconds before the tile switches.
        Properties.FrameAnimationInterval = 6000
        ' The border gets the same colour as the background, so no separate outline shows in the
        ' normal state.
        With Appearances
            With .Normal
                .BackColor = BackColor
                .BorderColor = BackColor

            End With
        End With
        ' dx_tle_Title returns its cached instance, so both frames hold the same title element:
        ' frame1 pairs it with the image and frame2 with the description.
        If UseFrames Then
            Dim frame1 As New TileItemFrame()
            frame1.Elements.Add(dx_tle_Image)
            frame1.Elements.Add(dx_tle_Title)

            Dim frame2 As New TileItemFrame()
            frame2.Elements.Add(dx_tle_Title)
            frame2.Elements.Add(dx_tle_Description)

            Frames.Add(frame1)
            Frames.Add(frame2)
        Else
            ' Without frames, title, image and tip share one static view, and the description
            ' element is never built on this path.
            Elements.Add(dx_tle_Title)
            Elements.Add(dx_tle_Image)
            Elements.Add(dx_tle_Tip)
        End If


        ' Squeeze shrinks a background image that is too large but leaves a smaller one at its own
        ' size. The second constructor uses ZoomInside instead.
        Properties.BackgroundImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        Properties.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
    End Sub
    ''' <summary>
    ''' Builds a compact tile with only an image and a small title. Unlike the first constructor, it
    ''' passes Container to the base class and sets no frames, tip or description.
    ''' </summary>
    Public Sub New(Container As ComponentModel.Container, Name As String, Group As String, Size As TileItemSize, BackColor As Color, Image As Image, Title As String)
        MyBase.New(Container)
        Me.Name = Name
        GroupTxt = Group
        Me.Size = Size
        Me.BackColor = BackColor
        Me.Image = Image
        Me.Group = GroupTxt
        Properties.ItemSize = Size
        ' Must stay above the Elements.Add of the small title, because dx_tle_SmallTitle copies
        ' Title into its Text on first access and never reads it again.
        Me.Title = Title
        With Appearances
            With .Normal
                .BackColor = BackColor
                .BorderColor = BackColor
            End With
        End With

        Elements.Add(dx_tle_Image)
        Elements.Add(dx_tle_SmallTitle)
        ' ZoomInside scales the background image up or down to fit inside the tile while keeping
        ' its proportions.
        Properties.BackgroundImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        Properties.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
    End Sub

    ''' <summary>
    ''' Cache for the image element; it is Nothing until dx_tle_Image is first read.
    ''' </summary>
    Private _dx_tle_Image As TileItemElement
    ''' <summary>
    ''' Builds the image element once and afterwards returns the same instance. Image and Size are
    ''' read at that moment, so both must be assigned before the first read.
    ''' </summary>
    Private ReadOnly Property dx_tle_Image As TileItemElement
        Get
            If _dx_tle_Image Is Nothing Then
                _dx_tle_Image = New TileItemElement()
                With _dx_tle_Image
                    With .Appearance
                        With .Normal
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI Semibold", 16.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                        With .Hovered
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI Semibold", 16.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                        With .Selected
                            .Font = New Font("Segoe UI Semibold", 16.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                    End With
                    ' Image is copied from the field here; when it is Nothing the element shows no
                    ' picture.
                    .Image = Image
                    .ImageAlignment = TileItemContentAlignment.MiddleCenter
                    ' Picks the image box from the tile size: Small gives 32x32 and every other
                    ' listed size gives 96x96. With Squeeze, a 200x200 image on a Wide tile
                    ' shrinks to 96x96, while a 64x64 image stays 64x64.
                    Select Case Size
                        Case TileItemSize.Default, TileItemSize.Medium, TileItemSize.Wide, TileItemSize.Large
                            .ImageScaleMode = TileItemImageScaleMode.Squeeze
                            .ImageSize = New Size(96, 96)
                        Case TileItemSize.Small
                            .ImageScaleMode = TileItemImageScaleMode.Squeeze
                            .ImageSize = New Size(32, 32)
                    End Select
                End With
            End If
            Return _dx_tle_Image
        End Get
    End Property

    Private _dx_tle_Title As TileItemElement
    ''' <summary>
    ''' Builds the large title once. Hovered and selected states use 16 pt against 14 pt normally,
    ''' so the title grows while the pointer is over the tile.
    ''' </summary>
    Private ReadOnly Property dx_tle_Title As TileItemElement
        Get
            If _dx_tle_Title Is Nothing Then
                _dx_tle_Title = New TileItemElement()
                With _dx_tle_Title
                    With .Appearance
                        With .Normal
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI Semibold", 14.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                        With .Hovered
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI Semibold", 16.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                        With .Selected
                            .Font = New Font("Segoe UI Semibold", 16.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                    End With
                    ' Title is copied once; changing the field later does not update this element.
                    .Text = Title
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    ' The negative offset moves the text 7 px left and 10 px up from its top-left
                    ' anchored position.
                    .TextLocation = New Point(-7, -10)

                End With
            End If
            Return _dx_tle_Title
        End Get
    End Property

    Private _dx_tle_SmallTitle As TileItemElement
    ''' <summary>
    ''' Text is 9 pt in every state and anchored bottom-left; only the compact tile from the second
    ''' constructor adds this element.
    ''' </summary>
    Private ReadOnly Property dx_tle_SmallTitle As TileItemElement
        Get
            If _dx_tle_SmallTitle Is Nothing Then
                _dx_tle_SmallTitle = New TileItemElement()
                With _dx_tle_SmallTitle
                    With .Appearance
                        With .Normal
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI Semibold", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                        With .Hovered
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI Semibold", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                        With .Selected
                            .Font = New Font("Segoe UI Semibold", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                    End With
                    .Text = Title
                    .TextAlignment = TileItemContentAlignment.BottomLeft

                End With
            End If
            Return _dx_tle_SmallTitle
        End Get
    End Property

    Private _dx_tle_Tip As TileItemElement
    ''' <summary>
    ''' Bottom-left 9 pt text moved 7 px left of its anchor. Tip is read only on first access.
    ''' </summary>
    Private ReadOnly Property dx_tle_Tip As TileItemElement
        Get
            If _dx_tle_Tip Is Nothing Then
                _dx_tle_Tip = New TileItemElement()
                With _dx_tle_Tip
                    With .Appearance
                        With .Normal
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI Semibold", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                        With .Hovered
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI Semibold", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                        With .Selected
                            .Font = New Font("Segoe UI Semibold", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                    End With
                    .Text = Tip
                    .TextAlignment = TileItemContentAlignment.BottomLeft
                    .TextLocation = New Point(-7, 0)
                End With
            End If
            Return _dx_tle_Tip
        End Get
    End Property

    Private _dx_tle_Description As TileItemElement
    ''' <summary>
    ''' Unlike the other text elements, the description does not wrap. Trimming is EllipsisCharacter
    ''' and WordWrap is NoWrap, so text longer than one line is cut with an ellipsis.
    ''' </summary>
    Private ReadOnly Property dx_tle_Description As TileItemElement
        Get
            If _dx_tle_Description Is Nothing Then
                _dx_tle_Description = New TileItemElement()
                With _dx_tle_Description
                    With .Appearance
                        With .Normal
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI Semibold", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = WordWrap.NoWrap
                            .Options.UseFont = True
                        End With
                        With .Hovered
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI Semibold", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = WordWrap.NoWrap
                            .Options.UseFont = True
                        End With
                        With .Selected
                            .Font = New Font("Segoe UI Semibold", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = WordWrap.NoWrap
                            .Options.UseFont = True
                        End With
                    End With
                    .Text = Description
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    ' The offset (-7, 30) puts the description 30 px below the top-left anchor,
                    ' under the title that frame2 shows with it at (-7, -10).
                    .TextLocation = New Point(-7, 30)
                End With
            End If
            Return _dx_tle_Description
        End Get
    End Property

End Class
