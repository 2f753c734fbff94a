' Builds the start screen as a tile container of application tiles. The constructor registers the
' container with the shared view, adds the tiles, and restores the tile size saved for the current
' device. Each tile is created lazily by its read-only property on first read, so InitializeTiles
' is what first builds the tiles and fixes their order. Two right-edge navigation actions grow or
' shrink the tiles by 5 and write the new size back to the device defaults. A tile click shows a
' wait form, creates the tile's target page once by matching the tile name, then parents that
' target to this container and closes the wait form.
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports NortaVan.Data.Controler
Imports NortaVan.UI.BaseObjects

Public Class AppsScreen
    Inherits TileContainer
    Public Sub New()

        ' Adds this container to the shared view's content containers, the same registration
        ' MyAccount performs in its own constructor.
        UiHelper.View.ContentContainers.Add(Me)
        Me.Properties.Padding = New Padding(10)

        ' Reading each tile property inside InitializeTiles is what creates that tile, and the
        ' order of those reads is the order the tiles are added.
        Me.InitializeTiles()
        ' Starts from the tile size stored on the current device record, the same value that
        ' IncreaseTileSizeFunction and DecreaseTileSizeFunction update on every click.
        Me.Properties.ItemSize = NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.UI_TileSize
        Me.Properties.IndentBetweenGroups = 20
        Me.Properties.Orientation = Orientation.Horizontal
        Me.Properties.VerticalContentAlignment = VertAlignment.Top
        Me.Properties.HorizontalContentAlignment = HorzAlignment.Center

        ' Zoom-in action: the first delegate decides whether the action can run and the second
        ' does the work, and the two Behavior values are combined as flags with Or.
        Me.Actions.Add(New DelegateAction(AddressOf canExecuteSizeFunction, AddressOf IncreaseTileSizeFunction)With{.Type= ActionType.Navigation, .Edge = ActionEdge.Right, .Behavior = ActionBehavior.HideBarOnClick Or ActionBehavior.UpdateBarOnClick, .Image = NortaVan.Core.Resources.Images.ButtonImages.ZoomIn})
        ' Zoom-out action, sharing the same can-execute check as zoom-in.
        Me.Actions.Add(New DelegateAction(AddressOf canExecuteSizeFunction, AddressOf DecreaseTileSizeFunction)With{.Type= ActionType.Navigation, .Edge = ActionEdge.Right, .Behavior = ActionBehavior.HideBarOnClick Or ActionBehavior.UpdateBarOnClick, .Image = NortaVan.Core.Resources.Images.ButtonImages.ZoomOut})
    End Sub
    
    ''' <summary>
    ''' Always returns True, so both size actions are always available.
    ''' </summary>
    Public Function canExecuteSizeFunction() As Boolean
        Return True
    End Function
    
    Public Sub IncreaseTileSizeFunction()
        ' Grows the tiles by 5, for example from 120 to 125, then stores the new size on the
        ' current device so the constructor restores it next time.
        Me.Properties.ItemSize += 5
        dbHelper.Defaults.CurrentDevice.UI_TileSize = Me.Properties.ItemSize
    End Sub
    
    Public Sub DecreaseTileSizeFunction()
        ' Shrinks the tiles by 5, for example from 125 back to 120, and saves the value the same
        ' way as IncreaseTileSizeFunction.
        Me.Properties.ItemSize -= 5
        dbHelper.Defaults.CurrentDevice.UI_TileSize = Me.Properties.ItemSize
    End Sub

    ''' <summary>
    ''' Adds ten tiles in a fixed order, and reading each property is what creates its tile on first
    ''' use.
    ''' </summary>
    Private Sub InitializeTiles()
        Me.Items.Add(Me.tile_Oblications)
        Me.Items.Add(Me.tile_Word)
        Me.Items.Add(Me.tile_Excel)
        Me.Items.Add(Me.tile_Carpets)

        Me.Items.Add(Me.tile_Production)
        Me.Items.Add(Me.tile_Store)
        Me.Items.Add(Me.tile_Budget)

        Me.Items.Add(Me.tile_licenses)
        Me.Items.Add(Me.tile_Tables)
        Me.Items.Add(Me.tile_Themes)

    End Sub

    ''' <summary>
    ''' Handles a click on any tile, treating the clicked tile as a ModuleTile, and builds its
    ''' target page only on the first click so that later clicks reuse the same page object.
    ''' </summary>
    Private Sub AppsScreen_Click(sender As Object, e As TileClickEventArgs) Handles Me.Click
        Dim mTile As ModuleTile = e.Tile
        ' Shows the default wait form over the manager's MDI parent while the target page is
        ' prepared, and the form is closed at the end of this handler.
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm(UiHelper.Manager.MdiParent, True, True, "Φόρτωση φόρμας", "Παρακαλώ περιμένετε...")
        ' A Nothing ActivationTarget marks a tile that has not been opened yet, and once a target
        ' is set it is kept, so the Select Case runs at most once for each tile that gets a
        ' target.
        If Object.Equals(CType(e.Tile, ModuleTile).ActivationTarget, Nothing) Then

            ' Matches on the name passed when the tile was created, and names with no case here,
            ' such as Carpets, Production, Store, Budget and CleanAudits, leave ActivationTarget
            ' as it was.
            Select Case mTile.Name
                Case "Oblications"
                    mTile.ActivationTarget = New pg_Schedule
                Case "Excel"
                    ' The Excel and Word pages come from the shared index-page lookup keyed by the
                    ' class info of the same name, rather than being constructed here.
                    mTile.ActivationTarget = UiHelper.IndexPages.FindIndex(dbHelper.ClassInfos("Excel"), True, True)
                Case "Word"
                    mTile.ActivationTarget = UiHelper.IndexPages.FindIndex(dbHelper.ClassInfos("Word"), True, True)
                Case "Tables"
                    ' The table categories page is configured once, right after it is created:
                    ' group text and item text are shown, while item checking and dragging are
                    ' turned off.
                    mTile.ActivationTarget = New TableCategories
                    With CType(mTile.ActivationTarget, TableCategories)
                        .Subtitle = "Κατηγορίες πινάκων υποδομής"
                        .Properties.ShowGroupText = DefaultBoolean.True
                        .Properties.ShowText = DefaultBoolean.True
                        .Properties.ItemCheckMode = TileItemCheckMode.None
                        .Properties.AllowDrag = DefaultBoolean.False
                    End With
                Case "Themes"
                    ' Themes and VersionHistory targets are shared container instances rather than
                    ' new pages, so the same object is handed out wherever those shared containers
                    ' are used.
                    mTile.ActivationTarget = UiHelper.SharedContainers.ThemesPage
                Case "Account"
                    ' The Account name belongs to the tile exposed through tile_licenses, and it
                    ' opens a new LicenseManager page.
                    mTile.ActivationTarget = New LicenseManager
                Case "VersionHistory"
                    mTile.ActivationTarget = UiHelper.SharedContainers.VersionHistory
            End Select
        End If
        ' The target is parented on every click, including clicks that reuse a target created
        ' earlier.
        mTile.ActivationTarget.Parent = Me


        ' Closes the wait form only if a default splash manager exists and its form is still
        ' visible, so a form that is already closed is left alone.
        If Not DevExpress.XtraSplashScreen.SplashScreenManager.Default Is Nothing AndAlso DevExpress.XtraSplashScreen.SplashScreenManager.Default.IsSplashFormVisible Then
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
        End If

    End Sub

#Region "Tiles"

    ''' <summary>
    ''' Each tile field is Protected and filled lazily by its matching property, so a derived class
    ''' could set a field before the property first runs and that tile would be used as given.
    ''' </summary>
    Protected _tile_Budget As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Public ReadOnly Property tile_Budget() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
        Get
            If _tile_Budget Is Nothing Then
                _tile_Budget = New ModuleTile(UiHelper.Manager.Container, "Budget", "Εφαρμογές", TileItemSize.Large, Color.FromArgb(102, 82, 162), My.Resources.Tiles.Invoice, "Προϋπολογισμοί", "", "Προϋπολογισμοί", True, Nothing)
                ' The Budget tile is created disabled.
                _tile_Budget.Enabled = False
            End If
            Return _tile_Budget
        End Get
    End Property

    Protected _tile_Carpets As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Public ReadOnly Property tile_Carpets() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
        Get
            If _tile_Carpets Is Nothing Then
                _tile_Carpets = New ModuleTile(UiHelper.Manager.Container, "Carpets", "Εφαρμογές", TileItemSize.Large, Color.YellowGreen, My.Resources.Modules.CarpetCleaning, "Ταπητοκαθαριστήριο", "", "Διαχείριση ταπητοκαθαριστηρίων", True, Nothing)
            End If
            Return _tile_Carpets
        End Get
    End Property

    Protected _tile_Production As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Public ReadOnly Property tile_Production() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
        Get
            If _tile_Production Is Nothing Then
                _tile_Production = New ModuleTile(UiHelper.Manager.Container, "Production", "Εφαρμογές", TileItemSize.Wide, Color.MediumOrchid, My.Resources.Tiles.Production, "Παραγωγή", "", "Διαχείριση παραγωγής", True, Nothing)
                ' The Production tile is enabled only when the current branch company's production
                ' API address parses as an absolute URI, so an empty or relative value leaves it
                ' disabled; this check runs once, when the tile is first created.
                _tile_Production.Enabled = Uri.TryCreate(dbHelper.Defaults.CurrentBranch.Company.ProductionApiUri, UriKind.Absolute, Nothing)
            End If
            Return _tile_Production
        End Get
    End Property

    Protected _tile_Store As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Public ReadOnly Property tile_Store() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
        Get
            If _tile_Store Is Nothing Then
                _tile_Store = New ModuleTile(UiHelper.Manager.Container, "Store", "Εφαρμογές", TileItemSize.Wide, Color.CadetBlue, My.Resources.Modules.DryCleaningStore _
                                             , "Κατάστημα", "Διαχείρηση στεγνοκαθαριστηρίου , με ταυτοχρονη δυνατοτητα παραλαβης και παράδοσης χαλιών καθώς και δημιουργιας ραντεβού παραλαβής και παράδοσης ειδών", "Κατάστημα", True, Nothing)
                ' The Store tile is created disabled.
                _tile_Store.Enabled = False
            End If
            Return _tile_Store
        End Get
    End Property

    Protected _tile_Oblications As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Public ReadOnly Property tile_Oblications() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
        Get
            ' The tile is built on the first read and the same instance is returned on every read
            ' after that.
            If _tile_Oblications Is Nothing Then _tile_Oblications = New ModuleTile(UiHelper.Manager.Container, "Oblications", "Εργαλεία", TileItemSize.Large, Color.Gold _
                                                                                    , My.Resources.Tiles.Schedule, "Ημερολόγιο", "Ημερολόγιο", "", True, Nothing)
            Return _tile_Oblications
        End Get
    End Property

    Protected _tile_Word As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Public ReadOnly Property tile_Word() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
        Get
            ' The Word and Excel tiles pass fewer constructor arguments than the other tiles,
            ' ending at the title.
            If _tile_Word Is Nothing Then _tile_Word = New ModuleTile(UiHelper.Manager.Container, "Word", "Εργαλεία", TileItemSize.Wide, Color.DeepSkyBlue _
                                                             , My.Resources.Tiles.Word, "Εγγραφα")
            Return _tile_Word
        End Get
    End Property

    Protected _tile_Excel As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Public ReadOnly Property tile_Excel() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
        Get
            If _tile_Excel Is Nothing Then _tile_Excel = New ModuleTile(UiHelper.Manager.Container, "Excel", "Εργαλεία", TileItemSize.Wide, Color.ForestGreen _
                                                               , My.Resources.Tiles.Excel, "Φύλλα εργασίας")
            Return _tile_Excel
        End Get
    End Property

    Protected _tile_licenses As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Public ReadOnly Property tile_licenses() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
        Get
            ' Named Account, which is the name the click handler matches to open the license
            ' manager.
            If _tile_licenses Is Nothing Then _tile_licenses = New ModuleTile(UiHelper.Manager.Container, "Account", "Παραμετροποίηση", TileItemSize.Large, Color.FromArgb(102, 82, 162), My.Resources.Tiles.profile, "Ο λογαριασμός μου", " ", "Παραμετροποίηση", True, Nothing)
            Return _tile_licenses
        End Get
    End Property

    Protected _tile_Themes As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Public ReadOnly Property tile_Themes() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
        Get
            If _tile_Themes Is Nothing Then _tile_Themes = New ModuleTile(UiHelper.Manager.Container, "Themes", "Παραμετροποίηση", TileItemSize.Wide, Color.Goldenrod _
                                                                          , My.Resources.Tiles.Themes, "Θέματα", "Κάντε κλίκ εδώ για να επιλέξετε την εμφάνιση που επιθυμείτε", "", True, Nothing)
            Return _tile_Themes
        End Get
    End Property


    Protected _tile_Tables As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Public ReadOnly Property tile_Tables() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
        Get
            If _tile_Tables Is Nothing Then _tile_Tables = New ModuleTile(UiHelper.Manager.Container, "Tables", "Παραμετροποίηση", TileItemSize.Wide, Color.Plum _
                                                                          , My.Resources.Tiles.Tables, "Πίνακες", " ", "Παραμετροποίηση", True, Nothing)
            Return _tile_Tables
        End Get
    End Property

    ''' <summary>
    ''' This tile is created only when this property is read, and InitializeTiles does not read it,
    ''' so it is not part of the container's items by default.
    ''' </summary>
    Protected _tile_CleanAudits As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Public ReadOnly Property tile_CleanAudits() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
        Get
            If _tile_CleanAudits Is Nothing Then _tile_CleanAudits = New ModuleTile(UiHelper.Manager.Container, "CleanAudits", "Εργαλεία", TileItemSize.Wide, Color.YellowGreen _
           , My.Resources.Tiles.CallCenter, "Εκκαθάριση ιστορικού", "", "", True, Nothing)
            Return _tile_CleanAudits
        End Get
    End Property
#End Region

End Class
