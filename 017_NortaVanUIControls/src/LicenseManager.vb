' Builds a tile screen for the current account and its add-on features. The constructor first
' gives UiHelper.Manager.Container to the base class and registers the screen with UiHelper.View.
' It then adds the main license tile, adds the account tile only for admins, and finally adds one
' tile per feature. Feature tiles take their caption and image from two resource managers, keyed
' by the feature's enum name. Each feature tile keeps its feature in Tag, and the click handler
' passes that Tag to the shared license page.
Imports NortaVan.Core.General

Public Class LicenseManager : Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Sub New()
        MyBase.New(UiHelper.Manager.Container)
        'This call is required by the designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        UiHelper.View.ContentContainers.Add(Me)
        Me.Name = "MyAccount"
        Me.Subtitle = "Ο λογαριασμός μου"
        Me.Properties.ShowGroupText = DevExpress.Utils.DefaultBoolean.True
        With Me.Properties
            .Padding = New Padding(20)
            .VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
            .HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
            .ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.None
        End With
        Me.Items.Add(MainLicense)
        ' Only users whose role is ADMIN get the account tile; everyone else sees the main license
        ' tile and the feature tiles.
        If NortaVan.Data.Controler.dbHelper.Defaults.CurrentUser.Role = UserRole.ADMIN Then Me.Items.Add(AccountInfo)
        ' Runs last, so the feature tiles come after the license and account tiles in Items.
        InitFeatures()
    End Sub

    ''' <summary>
    ''' Both fields stay Nothing until their property is first read, and that read creates the tile.
    ''' </summary>
    Private _AccountInfo As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Private _MainLicense As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile

    ''' <summary>
    ''' The group text shows because ShowGroupText was set in the constructor.
    ''' </summary>
    Private ReadOnly Property AccountInfo As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
        Get
            If Equals(_AccountInfo, Nothing) Then
                _AccountInfo = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
                With _AccountInfo
                    .Properties.ItemSize = DevExpress.XtraEditors.TileItemSize.Large
                    .Group = "Λογαριασμός"
                End With
            End If
            Return _AccountInfo
        End Get
    End Property
    Private ReadOnly Property MainLicense As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
        Get
            If Equals(_MainLicense, Nothing) Then
                _MainLicense = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
                With _MainLicense
                    .Properties.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
                    .Group = "Εφαρμογές"
                End With
            End If
            Return _MainLicense
        End Get
    End Property

    ''' <summary>
    ''' Builds one medium tile for each of the seven listed features, all in the same group. Each
    ''' tile's Tag holds its feature value. If any step for a feature throws, for example a resource
    ''' lookup or an image cast, the empty Catch drops only that feature's tile and the loop goes on
    ''' to the next one.
    ''' </summary>
    Private Sub InitFeatures()
        For Each _Feature As Object In {Feature.FACTORY_CONTROLER, Feature.CLIENT_MOBILE, Feature.CLIENT_MOBILE_MANAGER, Feature.CLIENT_MOBILE_SERVICE, Feature.CLIENT_SIORES, Feature.CLIENT_ORBIT, Feature.SERVICES_SMS}
            Try
                Dim _Caption As String = Nothing, _Image As Image = Nothing
                _Caption = GetCaption(_Feature)
                _Image = GetImage(_Feature)
                Dim _Tile As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
                With _Tile
                    .Group = "Πρόσθετα"
                    .Tag = _Feature
                    ' The text element stretches across the top-left of the tile and holds the
                    ' resource caption, which may be Nothing.
                    .Elements.Add(New DevExpress.XtraEditors.TileItemElement With {.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft, .StretchHorizontal = True, .Text = _Caption})
                    ' ItemSize is set to Medium only further down, so ImageElement sees the tile's
                    ' size before that assignment. Every size except Small gives a 72x72 image.
                    Dim _Element As DevExpress.XtraEditors.TileItemElement = ImageElement(_Tile, _Feature)
                    ' Replaces the container's Image, which ImageElement put on the element, with
                    ' the feature's resource image. If that image is Nothing, the element ends up
                    ' with no image.
                    _Element.Image = _Image
                    .Elements.Add(_Element)
                    With .Properties
                        .BackgroundImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
                        .BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
                    End With
                    With .Properties
                        .ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
                    End With
                    With .Appearances.Normal
                        .BackColor = Color.WhiteSmoke
                        .ForeColor = Color.Black
                        .BorderColor = Color.LightGray
                    End With
                End With
                ' Only reached when every step above succeeded, so a feature that failed adds
                ' nothing to Items.
                Me.Items.Add(_Tile)
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Returns a new element with the same font, ellipsis trimming and word wrap in the normal,
    ''' hovered and selected states. Only the normal and hovered states set a white fore color. The
    ''' image size follows the tile's size: Small gives 32x32, and Default, Large, Medium and Wide
    ''' give 72x72. Any other size leaves ImageScaleMode and ImageSize unchanged.
    ''' </summary>
    Private Function ImageElement(ByVal Tile As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile, ByVal Feature As Feature) As DevExpress.XtraEditors.TileItemElement
        Dim _Element As New DevExpress.XtraEditors.TileItemElement                      ' Μορφοποίηση
        With _Element
            With .Appearance
                With .Normal
                    .ForeColor = System.Drawing.Color.White
                    .Font = New System.Drawing.Font("Segoe UI Semibold", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, System.Byte))
                    .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                    .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                    .Options.UseFont = True
                End With
                With .Hovered
                    .ForeColor = System.Drawing.Color.White
                    .Font = New System.Drawing.Font("Segoe UI Semibold", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, System.Byte))
                    .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                    .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                    .Options.UseFont = True
                End With
                With .Selected
                    .Font = New System.Drawing.Font("Segoe UI Semibold", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, System.Byte))
                    .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                    .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                    .Options.UseFont = True
                End With
            End With
            ' Starts from the container's own Image; callers may replace it, as InitFeatures does.
            .Image = Me.Image
            .ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
            Select Case Tile.Properties.ItemSize
                Case DevExpress.XtraEditors.TileItemSize.Default, DevExpress.XtraEditors.TileItemSize.Large, DevExpress.XtraEditors.TileItemSize.Medium, DevExpress.XtraEditors.TileItemSize.Wide
                    .ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
                    .ImageSize = New Size(72, 72)
                Case DevExpress.XtraEditors.TileItemSize.Small
                    .ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
                    .ImageSize = New Size(32, 32)
            End Select
        End With
        Return _Element
    End Function

    ''' <summary>
    ''' Both fields stay Nothing until the matching property creates the manager on first read.
    ''' </summary>
    Private _Captions As System.Resources.ResourceManager
    Private _Images As System.Resources.ResourceManager

    ''' <summary>
    ''' Both resource managers are built once per instance against UiHelper.Resources.ResourceAssembly. The base
    ''' name must match the embedded resource name exactly.
    ''' </summary>
    Private ReadOnly Property Captions As System.Resources.ResourceManager
        Get
            If Equals(_Captions, Nothing) Then
                Dim rsName As String = "NortaVan.Core.Resources.Features"
                _Captions = New System.Resources.ResourceManager(rsName, UiHelper.Resources.ResourceAssembly)
            End If
            Return _Captions
        End Get
    End Property
    Private ReadOnly Property Images As System.Resources.ResourceManager
        Get
            If Equals(_Images, Nothing) Then
                Dim rsName As String = "NortaVan.Core.Resources.FeaturesImages"
                _Images = New System.Resources.ResourceManager(rsName, UiHelper.Resources.ResourceAssembly)
            End If
            Return _Images
        End Get
    End Property

    ''' <summary>
    ''' Looks up the caption by the enum member's name, so Feature.SERVICES_SMS reads the key
    ''' "SERVICES_SMS". The Captions getter always creates its manager, so the lookup runs every
    ''' time. A missing key returns Nothing, not "". If the resource itself can't be found,
    ''' GetString throws, and InitFeatures skips that tile.
    ''' </summary>
    Private Function GetCaption(ByVal i As Feature) As String
        Dim _Result As String = ""
        If Not Equals(Captions, Nothing) Then
            _Result = Captions.GetString(i.ToString)
        End If
        Return _Result
    End Function
    ''' <summary>
    ''' Reads the object stored under the enum member's name and casts it to Image. A missing key
    ''' gives Nothing, and a stored object that isn't an Image throws InvalidCastException.
    ''' </summary>
    Private Function GetImage(ByVal i As Feature) As Image
        Dim _Result As Image = Nothing
        If Not Equals(Images, Nothing) Then
            _Result = CType(Images.GetObject(i.ToString), Image)
        End If
        Return _Result
    End Function

    ''' <summary>
    ''' For feature tiles, e.Tile.Tag is the Feature set in InitFeatures. The license and account
    ''' tiles never get a Tag here, so Assign receives Nothing when they are clicked. The one page
    ''' from UiHelper.LicenseInfosPage is filled again on every click, gets this screen as its
    ''' Parent, and becomes this container's activation target.
    ''' </summary>
    Private Sub LicenseManager_Click(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs) Handles Me.Click
        Dim _Page As pg_License = UiHelper.LicenseInfosPage
        With _Page
            .Assign(UiHelper.App, e.Tile.Tag)
            .Parent = Me
        End With
        Me.ActivationTarget = _Page
    End Sub

    Private Async Sub LicenseManager_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles Me.ButtonClick
    End Sub

End Class
