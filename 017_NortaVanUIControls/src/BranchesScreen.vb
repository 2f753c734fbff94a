' Shows one coloured tile per enabled branch and, on a click, stores that branch as the current
' one and sends the view to the apps screen. The container registers with the shared view, builds
' its tiles once from a query, then applies layout settings. Each BranchTile keeps its Branch and
' builds its title and image elements lazily, so the branch and tile size must be set before those
' elements are first read.
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI

Public Class BranchesScreen
    Inherits TileContainer

    Public Sub New()
        MyBase.New()

        ' Registering with the shared view's content containers lets the view navigate to this
        ' screen; this happens before any tile exists.
        UiHelper.View.ContentContainers.Add(Me)

        With Properties
            .Padding = New Padding(10)
        End With

        ' Tiles are added between the two property blocks, so ItemSize and alignment are applied
        ' after the items exist; each BranchTile also sets its own ItemSize.
        InitializeTiles()
        With Properties
            .ItemSize = NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.UI_TileSize
            .IndentBetweenGroups = 20
            .Orientation = System.Windows.Forms.Orientation.Horizontal
            .VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
            .HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Center
        End With
    End Sub

    Private Sub InitializeTiles()
        ' Only branches whose ENABLED flag is True get a tile; the query runs once on a new unit
        ' of work, so branches added or enabled later appear only in a newly created screen.
        For Each branch As NortaVan.Data.PersistentObjects.Model.Branch In (From c As NortaVan.Data.PersistentObjects.Model.Branch In NortaVan.Data.Controler.dbHelper.NewUnitOfWork.Query(Of NortaVan.Data.PersistentObjects.Model.Branch)()
                                                                              Where c.ENABLED = True)
            Dim itm As New BranchTile(branch)
            Items.Add(itm)
        Next

    End Sub

    ''' <summary>
    ''' One handler serves every tile, since the click is caught on the container and the tile comes
    ''' from the event arguments.
    ''' </summary>
    Private Sub BranchesScreen_Click(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs) Handles MyBase.Click

        Try
            ' The tile is cast to BranchTile to reach its stored Branch; if the cast fails, the
            ' exception message is shown in an error box and neither the current branch nor the
            ' target changes.
            NortaVan.Data.Controler.dbHelper.Defaults.CurrentBranch = CType(CType(e, TileEventArgs).Tile, BranchTile).branch
            ' ActivationTarget is set on the container, not the tile, so every branch tile leads
            ' to the same apps screen once the branch is stored.
            ActivationTarget = UiHelper.AppsScreen
        Catch ex As Exception
            UiHelper.ShowMessageBox("Επιλογή εταιρίας", ex.Message, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    Public Class BranchTile
        Inherits Tile

        Sub New(Item As NortaVan.Data.PersistentObjects.Model.Branch)
            ' The branch must be stored first because the lazy title and image properties read
            ' DESCRIPTION and Company.ICON from it when Elements.Add first touches them.
            branch = Item

            With Item
                ' COLOR is read as a packed ARGB integer, so its highest byte becomes the alpha; a
                ' value with a zero high byte gives a fully transparent colour.
                Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(CType(.COLOR, Int32))
                Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(.COLOR, Int32))
            End With
            ' ItemSize is set before the elements are added because the image property picks its
            ' image size from Properties.ItemSize the first time it is read.
            Properties.ItemSize = NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.UI_TileSize

            Call Elements.Add(dx_tle_Title)
            Call Elements.Add(dx_tle_Image)
        End Sub
        ''' <summary>
        ''' Protected Friend so the enclosing screen's click handler can read the branch of the
        ''' clicked tile.
        ''' </summary>
        Protected Friend branch As NortaVan.Data.PersistentObjects.Model.Branch

#Region "Members"

        Private _dx_tle_Title As DevExpress.XtraEditors.TileItemElement
        Private _dx_tle_Image As DevExpress.XtraEditors.TileItemElement
#End Region

#Region "Objects"

        ''' <summary>
        ''' Builds the title element on first access and returns the same instance afterwards; the
        ''' hovered and selected fonts are 16 pt against 14 pt normal, so the title grows when
        ''' pointed at or selected.
        ''' </summary>
        Private ReadOnly Property dx_tle_Title() As DevExpress.XtraEditors.TileItemElement
            Get
                If Object.Equals(Me._dx_tle_Title, Nothing) Then
                    Me._dx_tle_Title = New DevExpress.XtraEditors.TileItemElement()
                    With Me._dx_tle_Title

                        With .Appearance

                            With .Normal
                                .ForeColor = System.Drawing.Color.White
                                .Font = New System.Drawing.Font("Segoe UI Semibold", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Options.UseFont = True
                            End With 'Me._dx_tle_Title.Appearance.Normal

                            With .Hovered
                                .ForeColor = System.Drawing.Color.White
                                .Font = New System.Drawing.Font("Segoe UI Semibold", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Options.UseFont = True
                            End With 'Me._dx_tle_Title.Appearance.Hovered

                            With .Selected
                                .Font = New System.Drawing.Font("Segoe UI Semibold", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Options.UseFont = True
                            End With 'Me._dx_tle_Title.Appearance.Selected
                        End With 'Me._dx_tle_Title.Appearance

                        .Text = branch.DESCRIPTION
                        .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
                        .TextLocation = New System.Drawing.Point(-7, -10)
                    End With 'Me._dx_tle_Title
                End If
                Return Me._dx_tle_Title
            End Get
        End Property

        ''' <summary>
        ''' Built lazily like the title; the scale mode and image size depend on the tile size in
        ''' effect at the first read.
        ''' </summary>
        Private ReadOnly Property dx_tle_Image() As DevExpress.XtraEditors.TileItemElement
            Get
                If Object.Equals(Me._dx_tle_Image, Nothing) Then
                    Me._dx_tle_Image = New DevExpress.XtraEditors.TileItemElement()
                    With Me._dx_tle_Image

                        With .Appearance

                            With .Normal
                                .ForeColor = System.Drawing.Color.White
                                .Font = New System.Drawing.Font("Segoe UI Semibold", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Options.UseFont = True
                            End With 'Me._dx_tle_Image.Appearance.Normal

                            With .Hovered
                                .ForeColor = System.Drawing.Color.White
                                .Font = New System.Drawing.Font("Segoe UI Semibold", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Options.UseFont = True
                            End With 'Me._dx_tle_Image.Appearance.Hovered

                            With .Selected
                                .Font = New System.Drawing.Font("Segoe UI Semibold", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Options.UseFont = True
                            End With 'Me._dx_tle_Image.Appearance.Selected
                        End With 'Me._dx_tle_Image.Appearance

                        .Image = branch.Company.ICON
                        .ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
                        ' A Small tile gets a 32x32 icon and Default, Large, Medium or Wide get
                        ' 96x96, both zoomed inside the box; any other size value leaves the
                        ' element's default scale mode and size.
                        Select Case Properties.ItemSize
                            Case DevExpress.XtraEditors.TileItemSize.Default, DevExpress.XtraEditors.TileItemSize.Large, DevExpress.XtraEditors.TileItemSize.Medium, DevExpress.XtraEditors.TileItemSize.Wide
                                .ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
                                .ImageSize = New Size(96, 96)
                            Case DevExpress.XtraEditors.TileItemSize.Small
                                .ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
                                .ImageSize = New Size(32, 32)
                        End Select
                    End With 'Me._dx_tle_Image
                End If
                Return Me._dx_tle_Image
            End Get
        End Property

#End Region
    End Class

End Class
