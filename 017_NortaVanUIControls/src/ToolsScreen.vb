' Builds a tools screen as a DevExpress WindowsUI tile container: the constructor registers it
' with UiHelper.View and adds grouped tiles, and one Click handler switches on each tile's Name to
' either set an ActivationTarget page or show a flyout dialog. Pages reached from tiles are
' created on first use and stored in the view's ContentContainers under a fixed name, with this
' container as Parent, so later clicks and other methods find them again by that name. Two import
' pages share one pattern: a file is opened, its rows are bound to the page's grid, and the page's
' buttons later read the grid's DataSource back and write changes to the database. Those writes
' all go through the single unit of work held by the uow property and are committed one row at a
' time. The flyout dialogs are built lazily from user controls and, apart from the storage cleanup
' one, reused across clicks.
Imports System.ComponentModel

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraGrid

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraBars.Docking2010.Views

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen

Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Core.Resources.Images
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler
Imports NortaVan.Data.MobilePoint.MobileData
Imports NortaVan.Data.Orbit
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.Tables
Public Class ToolsScreen
    Inherits TileContainer

    ''' <summary>
    ''' Backing field for uow; stays Nothing until the property is first read.
    ''' </summary>
    Private _uow As oUnitOfWork
    ''' <summary>
    ''' Creates the unit of work from dbHelper on first read and then returns the same instance, so
    ''' every update method in this class edits and commits through one shared unit of work for the
    ''' life of the screen.
    ''' </summary>
    Private ReadOnly Property uow As oUnitOfWork
        Get
            If Object.Equals(_uow, Nothing) Then
                _uow = dbHelper.NewUnitOfWork
            End If
            Return _uow
        End Get
    End Property
    ''' <summary>
    ''' Sets up the container before any tile is added: the tile size comes from the current
    ''' device's UI_TileSize default, padding is 20 pixels, dragging is turned off so tiles keep the
    ''' order they are added in, and group captions are shown.
    ''' </summary>
    Public Sub New()
        Subtitle = "Εργαλεία"
        ' Registering here puts this container into the view's ContentContainers; pages created
        ' later set their Parent to this instance so that navigating back returns to these tiles.
        UiHelper.View.ContentContainers.Add(Me)
        With Properties
            .ItemSize = NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.UI_TileSize
            .Padding = New Padding(20)
            .AllowDrag = DevExpress.Utils.DefaultBoolean.False
            .ShowGroupText = DevExpress.Utils.DefaultBoolean.True
        End With
        InitializeTiles()
    End Sub
#Region " ====================== Tiles "
    ''' <summary>
    ''' Adds the tiles in a fixed order. Each Name is the exact string the Click handler matches, so
    ''' renaming a tile here without changing its Case leaves it with neither a target nor a dialog,
    ''' and Group decides which captioned group the tile appears under.
    ''' </summary>
    Private Sub InitializeTiles()

        ' Tile for the pre-printing page; the Click handler points it at UiHelper.PreNumPage.
        Dim Counters As Tile = New Tile With {
            .Name = "Counters",
            .Group = "Εκτυπώσεις",
            .Tag = 1
        }
        Counters.Properties.ItemSize = TileItemSize.Medium
        Counters.Elements.Add(New TileItemElement With {
                                    .Text = "Προεκτύπωση παραστατικών"
                                    })
        Counters.BackgroundImage = Nothing
        Counters.Properties.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Counters.Enabled = True
        Me.Items.Add(Counters)


        ' Named UpdatePrices, which the Click handler maps to the cached price update flyout,
        ' whatever the local variable is called.
        Dim QueryTile As Tile = New Tile With {
            .Name = "UpdatePrices",
            .Group = "Εργαλεία"
        }
        QueryTile.Properties.ItemSize = TileItemSize.Medium
        QueryTile.Elements.Add(New TileItemElement With {
                                    .Text = "Ενημέρωση τιμών"
                                    })
        QueryTile.BackgroundImage = Nothing
        QueryTile.Properties.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        QueryTile.Enabled = True
        Me.Items.Add(QueryTile)

        ' Opens the CleanStorage flyout, which is rebuilt on every click.
        Dim CleanStorage As Tile = New Tile With {
            .Name = "CleanStorage",
            .Group = "Εργαλεία"
        }
        CleanStorage.Properties.ItemSize = TileItemSize.Medium
        CleanStorage.Elements.Add(New TileItemElement With {
                                    .Text = "Εκκαθάριση ειδών"
                                    })
        CleanStorage.BackgroundImage = Nothing
        CleanStorage.Properties.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        CleanStorage.Enabled = True
        Me.Items.Add(CleanStorage)

        ' Maps to the cached CalculateKeeping flyout.
        Dim _tile_CalculateKeeping As Tile = New Tile With {
            .Name = "CalculateKeeping",
            .Group = "Εργαλεία"
        }
        _tile_CalculateKeeping.Properties.ItemSize = TileItemSize.Medium
        _tile_CalculateKeeping.Elements.Add(New TileItemElement With {
                                    .Text = "Ενημέρωση φύλαξης"
                                    })
        _tile_CalculateKeeping.BackgroundImage = Nothing
        _tile_CalculateKeeping.Properties.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        _tile_CalculateKeeping.Enabled = True
        Me.Items.Add(_tile_CalculateKeeping)

        ' Each click on this tile assigns a newly created OptimizePoints page as its target.
        Dim OptimizePoints As Tile = New Tile With {
           .Name = "OptimizePoints",
           .Group = "Εργαλεία"
       }
        OptimizePoints.Properties.ItemSize = TileItemSize.Medium
        OptimizePoints.Elements.Add(New TileItemElement With {
                                   .Text = "Διανομή εντύπων"
                                   })
        OptimizePoints.BackgroundImage = Nothing
        OptimizePoints.Properties.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        OptimizePoints.Enabled = True
        Me.Items.Add(OptimizePoints)

        ' Opens the NewLand import page, which InitNewLand builds once.
        Dim _tile_NewLand As Tile = New Tile With {
            .Name = "NewLand",
            .Group = "Αρχεια"
        }
        _tile_NewLand.Properties.ItemSize = TileItemSize.Medium
        _tile_NewLand.Elements.Add(New TileItemElement With {
                                    .Text = "New Land"
                                    })
        _tile_NewLand.BackgroundImage = Nothing
        _tile_NewLand.Properties.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        _tile_NewLand.Enabled = True
        Me.Items.Add(_tile_NewLand)

        ' Opens the XmlMess import page, which InitXmlMess builds once.
        Dim _tile_XmlMess As Tile = New Tile With {
            .Name = "XmlMess",
            .Group = "Αρχεια"
        }
        _tile_XmlMess.Properties.ItemSize = TileItemSize.Medium
        _tile_XmlMess.Elements.Add(New TileItemElement With {
                                    .Text = "XML"
                                    })
        _tile_XmlMess.BackgroundImage = Nothing
        _tile_XmlMess.Properties.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        _tile_XmlMess.Enabled = True
        Me.Items.Add(_tile_XmlMess)

        Dim CleanLogs As Tile = New Tile With {
               .Name = "CleanLogs",
               .Group = "Βάση δεδομένων"
           }
        CleanLogs.Properties.ItemSize = TileItemSize.Wide
        CleanLogs.Elements.Add(New TileItemElement With {
                                   .Text = "Εκκαθάριση ιστορικού",
                                   .TextAlignment = TileItemContentAlignment.TopLeft
                                   })
        CleanLogs.BackgroundImage = Nothing
        CleanLogs.Properties.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        CleanLogs.Enabled = True

        Dim TotalRows As Tile = New Tile With {
    .Name = "TotalRows",
    .Group = "Βάση δεδομένων"
}
        TotalRows.Properties.ItemSize = TileItemSize.Medium
        TotalRows.Elements.Add(New TileItemElement With {
                           .Text = "Εγγραφές",
                           .TextAlignment = TileItemContentAlignment.TopLeft
                           })
        TotalRows.BackgroundImage = Nothing
        TotalRows.Properties.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TotalRows.Enabled = True

        ' These two tiles come from lazy properties rather than locals, so the instances added
        ' here are the same ones those properties return to any other caller.
        Me.Items.Add(tile_FixNullValues)
        Me.Items.Add(tile_query)

        Dim Matrix As Tile = New Tile With {
           .Name = "Matrix",
           .Group = "Εργαλεία"
       }
        Matrix.Properties.ItemSize = TileItemSize.Medium
        Matrix.Elements.Add(New TileItemElement With {
                                   .Text = "Matrix"
                                   })
        Matrix.BackgroundImage = Nothing
        Matrix.Properties.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Matrix.Enabled = True
        Me.Items.Add(Matrix)


    End Sub
    ''' <summary>
    ''' Backing field for tile_query; Protected so derived containers can reach it.
    ''' </summary>
    Protected _tile_Query As Tile
    ''' <summary>
    ''' Builds the Query tile on first read and returns the same instance afterwards; its Name,
    ''' Query, routes clicks to the grid page built in the Click handler.
    ''' </summary>
    Public ReadOnly Property tile_query As Tile
        Get
            If Object.Equals(_tile_Query, Nothing) Then
                _tile_Query = New Tile With {
                    .Name = "Query",
                    .Group = "Βάση δεδομένων"
                }
                _tile_Query.Properties.ItemSize = TileItemSize.Medium
                _tile_Query.Elements.Add(New TileItemElement With {
                                           .Text = "Παράδειγμα",
                                           .TextAlignment = TileItemContentAlignment.TopLeft
                                           })
                _tile_Query.BackgroundImage = Nothing
                _tile_Query.Properties.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
                _tile_Query.Enabled = True
            End If
            Return _tile_Query

        End Get
    End Property

    ''' <summary>
    ''' Backing field for tile_FixNullValues, filled on the property's first read.
    ''' </summary>
    Protected _tile_FixNullValues As Tile
    ''' <summary>
    ''' Builds the wide database-check tile once; its Name, FixNullValues, routes clicks to the
    ''' cached FixNullValues flyout.
    ''' </summary>
    Public ReadOnly Property tile_FixNullValues As Tile
        Get
            If Object.Equals(_tile_FixNullValues, Nothing) Then
                _tile_FixNullValues = New Tile With {
                    .Name = "FixNullValues",
                    .Group = "Βάση δεδομένων"
                }
                _tile_FixNullValues.Properties.ItemSize = TileItemSize.Wide
                _tile_FixNullValues.Elements.Add(New TileItemElement With {
                                           .Text = "Ελεγχος βάσης δεδομένων",
                                           .TextAlignment = TileItemContentAlignment.TopLeft
                                           })
                _tile_FixNullValues.BackgroundImage = Nothing
                _tile_FixNullValues.Properties.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
                _tile_FixNullValues.Enabled = True
            End If
            Return _tile_FixNullValues

        End Get
    End Property
    Protected _tile_Oblications As Tile
    ''' <summary>
    ''' Built on first read as a ModuleTile whose Name, Oblications, the Click handler maps to a new
    ''' pg_Schedule page; the remaining constructor arguments are passed through as given.
    ''' </summary>
    Public ReadOnly Property tile_Oblications As Tile
        Get
            If _tile_Oblications Is Nothing Then
                _tile_Oblications = New ModuleTile(
                                                    UiHelper.Manager.Container,
                                                    "Oblications",
                                                    "Εργαλεία",
                                                    TileItemSize.Wide,
                                                    System.Drawing.Color.Gold,
                                                    My.Resources.Tiles.Schedule,
                                                     "Ημερολόγιο",
                                                   "Ημερολόγιο", "", True, Nothing
                                                )
            End If
            Return _tile_Oblications
        End Get
    End Property
    ''' <summary>
    ''' Handles Click for every tile in this container, so each Case string must equal a tile Name.
    ''' Tiles that navigate get ActivationTarget set here, while flyout tiles call ShowDialog and
    ''' leave the target unset; a Name with no matching Case reaches only the Parent step at the
    ''' end.
    ''' </summary>
    Private Sub Measurements_Click(sender As Object, e As TileClickEventArgs) Handles Me.Click
        Dim tile As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile = e.Tile
        Select Case e.Tile.Name
            Case "Oblications"
                ' A new schedule page replaces the target on every click, so no page state carries
                ' over between visits.
                tile.ActivationTarget = New pg_Schedule
            Case "DataEntry"
                tile.ActivationTarget = UiHelper.SearchCarpet
            Case "Placement"
                tile.ActivationTarget = UiHelper.CarpetPlacement
            Case "UltraMobile"
                ' UltraMobile, UltraMobileDocs, XmlMess and NewLand go through helpers that build
                ' their page once and reuse it on later clicks.
                InitUltraMobile(e)
            Case "UltraMobileDocs"
                InitUltraMobileDocs(e)
            Case "XmlMess"
                InitXmlMess(e)
            Case "NewLand"
                InitNewLand(e)
            Case "UpdatePrices"
                ' AddPrice, CalculateKeeping, FixNullValues and CleanAudits are cached dialogs, so
                ' their content controls keep their state between openings; CleanStorage builds a
                ' new dialog on each read.
                AddPrice.ShowDialog()
            Case "CalculateKeeping"
                CalculateKeeping.ShowDialog()
            Case "CleanStorage"
                CleanStorage.ShowDialog()
            Case "Counters"
                e.Tile.ActivationTarget = UiHelper.PreNumPage
            Case "CleanLogs"
                CleanAudits.ShowDialog()
            Case "OptimizePoints"
                tile.ActivationTarget = New OptimizePoints
            Case "Query"
                ' Builds a new grid page on every click and registers it in ContentContainers
                ' without giving it a Name; the grid stays empty until the page's button is
                ' pressed.
                Dim IndexPage As New Page
                IndexPage.Document = UiHelper.View.AddDocument(New GridControl, Nothing)
                UiHelper.View.ContentContainers.Add(IndexPage)
                With IndexPage.Buttons
                    .Add(New WindowsUIButton With {.Caption = "Ανανέωση"})
                End With
                ' The document's control is the GridControl passed to AddDocument; its view is
                ' made read-only, with a footer and whole-row focus instead of a focused-cell
                ' highlight.
                With CType(CType(IndexPage.Document, BaseDocument).Control, GridControl)
                    With CType(.MainView, GridView)
                        .OptionsView.ShowFooter = True
                        CType(.OptionsBehavior, DevExpress.XtraGrid.Views.Base.ColumnViewOptionsBehavior).Editable = False
                        .FocusRectStyle = DrawFocusRectStyle.RowFullFocus
                        .OptionsSelection.EnableAppearanceFocusedCell = False
                    End With
                End With
                ' The page's single button reloads its grid through IndexPage_ButtonClick.
                AddHandler IndexPage.ButtonClick, AddressOf IndexPage_ButtonClick
                tile.ActivationTarget = IndexPage


            Case "Matrix"

            Case "FixNullValues"
                FixNullValues.ShowDialog()
        End Select
        ' Parent is set for whatever target the tile now holds, including a target left from an
        ' earlier click, so back navigation returns to this container.
        If Not Object.Equals(tile.ActivationTarget, Nothing) Then tile.ActivationTarget.Parent = Me
    End Sub
    ''' <summary>
    ''' Reloads the Query page's grid. Sender must be the Page whose document control is a
    ''' GridControl, because both the overlay and the data binding cast to those types. An XPView
    ''' over Carpet, filtered to Seazon equal to 2025, supplies sorted OID, category, size and shelf
    ''' columns plus three values joined from ScannedCarpet.
    ''' </summary>
    Public Sub IndexPage_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)

        Dim query As XPView = Nothing
        Try
            ' The overlay handle is kept in _handle so the Finally block can close the same
            ' overlay even when building the query throws.
            Me._handle = SplashScreenManager.ShowOverlayForm(CType(sender, WindowsUI.Page).Document.Control)

            ' The view opens its own new unit of work rather than uow, so this read-only query
            ' does not share objects with the update methods.
            query = New XPView(dbHelper.NewUnitOfWork, GetType(NortaVan.Data.PersistentObjects.Model.Carpet)) With {.Criteria = New BinaryOperator("Seazon", 2025)}
            With query
                .AddProperty("OID", "OID", False, True, DevExpress.Xpo.SortDirection.Ascending)
                .AddProperty("Category", "Categorie.DESCRIPTION", False, True, DevExpress.Xpo.SortDirection.Ascending)
                .AddProperty("Length", "Length", False, True, DevExpress.Xpo.SortDirection.Ascending)
                .AddProperty("Width", "Width", False, True, DevExpress.Xpo.SortDirection.Ascending)
                .AddProperty("Shelf", "Shelf.CODE", False, True, DevExpress.Xpo.SortDirection.Ascending)
                ' Free join: [<ScannedCarpet>][^.OID=OID] selects ScannedCarpet rows whose OID
                ' equals the outer Carpet's OID, with ^ referring to the outer object, and Single
                ' returns the named value from the one matching row.
                .AddProperty("S.LENGTH", "[<ScannedCarpet>][^.OID=OID].Single(Length)")
                .AddProperty("S.WIDTH", "[<ScannedCarpet>][^.OID=OID].Single(Width)")
                .AddProperty("S.Category", "[<ScannedCarpet>][^.OID=OID].Single(Categorie.DESCRIPTION)")
                .LoadAsync()
                ' The grid is bound to the XPView itself, and PopulateColumns creates one column
                ' per added property, using the first AddProperty argument as the column name.
                With CType(CType(sender, WindowsUI.Page).Document.Control, GridControl)
                    .DataSource = query
                    .MainView.PopulateColumns()
                End With
            End With

        Catch ex As Exception
            ' An exception here is written to debug output only and is not shown to the user.
            Debug.WriteLine(ex.Message)
        Finally
            SplashScreenManager.CloseOverlayForm(Me._handle)
        End Try
    End Sub
    ''' <summary>
    ''' Holds the overlay shown by IndexPage_ButtonClick between its Try and its Finally.
    ''' </summary>
    Private _handle As IOverlaySplashScreenHandle
    Private xState() As CarpetStates
    ''' <summary>
    ''' Looks up the page by the container name UltraMobile; on the first click it creates,
    ''' registers and parents the page and makes it the tile's target. LoadData runs on every click,
    ''' with Date.MinValue, Nothing and False, whether the page was just created or found.
    ''' </summary>
    Private Sub InitUltraMobile(e As TileClickEventArgs)
        Dim UltraMobile As pg_UltraMobile = UiHelper.View.ContentContainers("UltraMobile")
        If Object.Equals(UiHelper.View.ContentContainers("UltraMobile"), Nothing) Then
            UltraMobile = New pg_UltraMobile
            UiHelper.View.ContentContainers.Add(UltraMobile)
            UltraMobile.Parent = Me
            e.Tile.ActivationTarget = UltraMobile
        End If
        UltraMobile.LoadData(Date.MinValue, Nothing, False)
    End Sub
    ''' <summary>
    ''' Same create-once pattern as InitUltraMobile, keyed by the container name RalvoRixChooser;
    ''' when the chooser already exists nothing is changed, including the tile's target.
    ''' </summary>
    Public Sub InitRalvoRix(e As TileClickEventArgs)
        Dim RalvoRix As tc_RalvoRix = UiHelper.View.ContentContainers("RalvoRixChooser")
        If Object.Equals(UiHelper.View.ContentContainers("RalvoRixChooser"), Nothing) Then
            RalvoRix = New tc_RalvoRix

            UiHelper.View.ContentContainers.Add(RalvoRix)

            RalvoRix.Parent = Me
            e.Tile.ActivationTarget = RalvoRix
        End If

    End Sub
    ''' <summary>
    ''' Resolves the target once, through UiHelper.IndexPages.FindIndex for the class info of the
    ''' Sqlite persistent type; later clicks find ActivationTarget already set and skip the lookup.
    ''' </summary>
    Private Sub InitUltraMobileDocs(ByVal e As TileClickEventArgs)
        Dim DocIndex As NortaVan.UI.BaseObjects.oIndex = UiHelper.View.ContentContainers("Sqlite")
        Dim SenderTile As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile = e.Tile
        If Object.Equals(SenderTile.ActivationTarget, Nothing) Then
            SenderTile.ActivationTarget = UiHelper.IndexPages.FindIndex(dbHelper.ClassInfos(GetType(NortaVan.Data.PersistentObjects.Model.Sqlite)), True, True)
            SenderTile.ActivationTarget.Parent = Me
        End If
    End Sub
    ''' <summary>
    ''' Creates the XmlMess page on the first call and returns the existing one afterwards. Its Name
    ''' must stay XmlMess, because OpenXmlMess, both update methods and the editor callbacks fetch
    ''' the page from ContentContainers by that string. Handlers are attached only when the page is
    ''' created, so repeated clicks do not attach duplicate DoubleClick or ButtonClick handlers.
    ''' </summary>
    Public Function InitXmlMess(ByVal e As TileClickEventArgs) As Page
        Dim XmlPage As Page = UiHelper.View.ContentContainers("XmlMess")

        If Object.Equals(UiHelper.View.ContentContainers("XmlMess"), Nothing) Then

            XmlPage = New Page With {.Name = "XmlMess", .Subtitle = "Αρχείο μετρήσεων Xml Mess"}
            ' uc_XmlMess supplies the grid that import results are bound to; its GridControl is
            ' the one the update methods read back.
            Dim XmlMessControl As uc_XmlMess = New uc_XmlMess

            XmlPage.Document = UiHelper.View.AddDocument(XmlMessControl, Nothing)

            UiHelper.View.ContentContainers.Add(XmlPage)

            XmlPage.Parent = Me

            ' Double-clicking a row opens an editor on either the imported or the matched object,
            ' as chosen in IndexGrid_xml_DoubleClick.
            AddHandler XmlMessControl.GridControl.DoubleClick, AddressOf Me.IndexGrid_xml_DoubleClick
            e.Tile.ActivationTarget = XmlPage

            With XmlPage
                ' Buttons are cleared first so the page carries only these three; their Tag values
                ' are the keys Carpet_MS_ButtonClick matches.
                .Buttons.Clear()
                .Buttons.Add(New WindowsUIButton With {.Caption = Captions.Buttons.Open, .Image = ButtonImages.Open, .Tag = "Import", .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText})
                .Buttons.Add(New WindowsUIButton With {.Caption = "Ενημέρωση", .Image = ButtonImages.Apply, .Tag = "Update", .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText})
                .Buttons.Add(New WindowsUIButton With {.Caption = "Ενημέρωση θέσεων", .Image = ButtonImages.Apply, .Tag = "UpdateShelves", .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText})

                AddHandler .ButtonClick, AddressOf Carpet_MS_ButtonClick
            End With


        End If
        Return XmlPage
    End Function
    ''' <summary>
    ''' Routes a button press by its Tag; the cast requires a WindowsUIButton, and a Tag with no
    ''' matching Case does nothing.
    ''' </summary>
    Public Sub Carpet_MS_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)

        Select Case CType(e.Button, WindowsUIButton).Tag
            Case "Import"
                OpenXmlMess()
            Case "Update"
                UpdateCarpetsFromXmlMess()
            Case "UpdateShelves"
                UpdateShelvesFromXmlMess()
        End Select
    End Sub
    ''' <summary>
    ''' Lets the user pick an Access or SQLite file, opens an XPO Session on it and binds every MBNC
    ''' row, wrapped in CheckXmlCarpet, to the XmlMess grid. Cancelling the dialog, or choosing an
    ''' extension other than db, accdb or mdb, returns before any database access.
    ''' </summary>
    Private Sub OpenXmlMess()

        Dim dlg As XtraOpenFileDialog = New XtraOpenFileDialog
        Dim strConn As String
        With dlg
            .Title = "Επιλογή αρχείου προέλευσης δεδομένων"
            .Filter = "Αρχεία Access (*.accdb)|*.accdb|Αρχεία Access (*.mdb)|*.mdb|Αρχεία sqlite (*.db)|*.db"
            .RestoreDirectory = True
        End With
        strConn = Nothing

        If (dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then

            Dim dbf As dbFormat
            ' The extension without its leading dot picks the provider: for example mess.accdb
            ' gives accdb and an ACE connection string, mess.mdb uses the plain Access connection
            ' string, and mess.db uses SQLite.
            Dim filetype As String = System.IO.Path.GetExtension(dlg.FileName).TrimStart("."c)
            Select Case filetype
                Case "db"
                    dbf = dbFormat.Sqlite
                    strConn = SQLiteConnectionProvider.GetConnectionString(dlg.FileName)
                Case "accdb"
                    dbf = dbFormat.Access
                    strConn = AccessConnectionProvider.GetConnectionStringACE(dlg.FileName, Nothing)
                Case "mdb"
                    dbf = dbFormat.Access
                    strConn = AccessConnectionProvider.GetConnectionString(dlg.FileName, Nothing, Nothing)
                Case Else
                    Return
            End Select
        Else
            Return
        End If
        Try
            Application.OpenForms(0).Cursor = Cursors.WaitCursor
            ' A separate Session on the chosen file with AutoCreateOption.None, so XPO does not
            ' create or change schema in the source database; this session is not tied to uow.
            Dim sess As New Session With {.ConnectionString = strConn, .AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None}
            Dim XmlCarpets As New XPCollection(Of Data.MobilePoint.MobileData.MBNC)(sess)
            Dim xu As XPQuery(Of NortaVan.Data.PersistentObjects.Model.Carpet) = New XPQuery(Of NortaVan.Data.PersistentObjects.Model.Carpet)(uow)

            ' Enumerating the collection loads all MBNC rows and wraps each in a CheckXmlCarpet.
            ' This List is the DataSource the update methods later cast back, so the bound object
            ' must stay a List(Of CheckXmlCarpet).
            Dim carpets As List(Of CheckXmlCarpet) = (From c As MBNC In XmlCarpets Select New CheckXmlCarpet(c)).ToList


            With CType(UiHelper.View.ContentContainers("XmlMess"), WindowsUI.Page)
                CType(CType(.Document, BaseDocument).Control, uc_XmlMess).GridControl.DataSource = carpets
            End With

        Catch ex As Exception
            Throw ex
        Finally
            ' The wait cursor is set on the first open form and restored in Finally whether or not
            ' loading fails.
            Application.OpenForms(0).Cursor = Cursors.Default
        End Try

    End Sub
    Private ReadOnly Property FlyUpdate As FlyoutDialog
        Get
            If Object.Equals(_FlyUpdate, Nothing) Then


            End If
            Return _FlyUpdate
        End Get
    End Property
    ''' <summary>
    ''' Builds a FlyoutAction with two commands whose Result values are DialogResult.Yes and
    ''' DialogResult.No, which is what a flyout dialog reports when the user picks one of them.
    ''' </summary>
    Private Function CreateCloseAction() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction
        Dim closeAction As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction()
        With closeAction
            .Caption = "Επιλογή ημερομηνίας"
            .Description = "Θέλετε να τερματίσετε την εφαρμογή ?"
            .Commands.Add(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand() With {.Text = "Ναί", .Result = System.Windows.Forms.DialogResult.Yes})
            .Commands.Add(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand() With {.Text = "Οχι", .Result = System.Windows.Forms.DialogResult.No})
        End With
        Return closeAction

    End Function
    ''' <summary>
    ''' Writes imported values onto the matched carpets for grid rows whose State is 16 or more,
    ''' then recalculates each carpet's tasks. Each carpet is committed separately inside its own
    ''' Try, so an error is shown for that carpet and the loop moves on to the next one. The grid is
    ''' refreshed and its update lock released in Finally.
    ''' </summary>
    Private Sub UpdateCarpetsFromXmlMess()
        Dim carpets As List(Of CheckXmlCarpet)
        Dim _grid As GridControl

        With CType(UiHelper.View.ContentContainers("XmlMess"), WindowsUI.Page)
            With CType(CType(.Document, BaseDocument).Control, uc_XmlMess)
                _grid = .GridControl
                ' The rows come from the grid's DataSource as set by OpenXmlMess.
                carpets = CType(.GridControl.DataSource, List(Of CheckXmlCarpet))
            End With
        End With
        ' The filter is evaluated once into a new list, so the loop works on a snapshot rather
        ' than on the bound list itself.
        With (From c In carpets Where c.State >= 16 Select c).ToList
            Try

                UiHelper.View.Manager.ContainerControl.Cursor = Cursors.WaitCursor
                ' BeginUpdate suppresses grid redraws while carpets change; the matching EndUpdate
                ' is in Finally, so the grid is unlocked even if the loop throws.
                _grid.BeginUpdate()

                For Each c As CheckXmlCarpet In .ToList
                    Try
                        ' Each value is assigned only when it differs from the imported one;
                        ' Length comes from MBNC_HEIGTH and Width from MBNC_WIDTH.
                        With c.Carpet
                            If .Length <> c.XmlCarpet.MBNC_HEIGTH Then
                                .Length = c.XmlCarpet.MBNC_HEIGTH
                            End If
                            If .Width <> c.XmlCarpet.MBNC_WIDTH Then .Width = c.XmlCarpet.MBNC_WIDTH
                            ' Category, color and size are replaced only when the carpet already
                            ' has one, so a carpet with no category keeps none. The new reference
                            ' is fetched by key through uow, always read from the database, using
                            ' the class info of the current reference.
                            If Not Object.Equals(.Categorie, Nothing) Then
                                If .Categorie.OID <> c.XmlCarpet.MTRC_ID.MTRC_ID Then
                                    .Categorie = uow.GetObjectByKey(.Categorie.ClassInfo, c.XmlCarpet.MTRC_ID.MTRC_ID, True)
                                End If

                            End If
                            If Not Object.Equals(.Color, Nothing) Then
                                If .Color.OID <> c.XmlCarpet.CLRM_ID.CLRM_ID Then
                                    .Color = uow.GetObjectByKey(.Color.ClassInfo, c.XmlCarpet.CLRM_ID.CLRM_ID, True)
                                End If

                            End If
                            If Not Object.Equals(.Size, Nothing) Then
                                If .Size.OID <> c.XmlCarpet.SZ_ID.SZ_ID Then
                                    .Size = uow.GetObjectByKey(.Size.ClassInfo, c.XmlCarpet.SZ_ID.SZ_ID, True)
                                End If

                            End If

                            If Not Object.Equals(.Shelf, Nothing) AndAlso .Shelf.OID.Equals(Guid.Empty) Then
                                If Not .Shelf.OID.Equals(c.XmlCarpet.MBNC_POSITION.STGL_ID) Then
                                    .Shelf = uow.GetObjectByKey(.Shelf.ClassInfo, c.XmlCarpet.MBNC_POSITION.STGL_ID, True)
                                End If

                            End If

                            If Not .Packed.Equals(c.XmlCarpet.MBNC_PACKING) Then
                                .Packed = c.XmlCarpet.MBNC_PACKING
                            End If

                            ' UpdatedFrom is set for every carpet that reaches this point, even if
                            ' no other value changed, marking it as updated from the Xml source.
                            .UpdatedFrom = UpdatedFrom.Xml
                        End With
                        ' Committing before the task loop saves the carpet's edits even when a
                        ' later task calculation fails.
                        uow.CommitChanges()
                        ' Each task of the carpet is recalculated with the row's PriceList; the
                        ' two Catch blocks differ only in their message caption, and both let the
                        ' loop go on to the next task.
                        For Each d As Data.PersistentObjects.Model.Task In c.Carpet.CarpetDetails

                            Try
                                Dim si As New ServiceInfos(d, c.PriceList)
                                si.Calculate(True, ServiceInfos.UpdateOption.All, Nothing, False)
                            Catch ex As NortaVan.Core.General.Exceptions.TaskCalculationExeption
                                UiHelper.ShowMessageBox("Υπολογισμοί εργασιών", $"{d.Carpet.OID} - {d.Service.DESCRIPTION} {vbLf} {ex.Message}", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Catch ex As Exception
                                UiHelper.ShowMessageBox("Ενημέρωση εργασίας", $"{d.Carpet.OID} - {d.Service.DESCRIPTION} {vbLf} {ex.Message}", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End Try
                        Next

                    Catch ex As Exception
                        UiHelper.ShowMessageBox("Ενημέρωση είδους", $"{c.Carpet.OID} - {vbLf} {ex.Message}", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                Next
            Catch ex As Exception
                ' Reached only by errors outside the per-carpet Try, such as a failure while
                ' starting the grid update.
                UiHelper.ShowMessageBox("Ενημέρωση είδους", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' RefreshData makes the grid re-read the changed carpets before EndUpdate repaints
                ' it.
                CType(_grid.MainView, GridView).RefreshData()
                _grid.EndUpdate()
                UiHelper.View.Manager.ContainerControl.Cursor = Cursors.Default
            End Try
        End With

    End Sub
    ''' <summary>
    ''' Copies shelf and placement from the imported rows to every matched carpet, meaning each row
    ''' whose Carpet is not Nothing, and commits one carpet at a time. The current Shelf is read for
    ''' its OID and ClassInfo, so a carpet without a shelf raises an error that is shown for that
    ''' carpet before the loop continues.
    ''' </summary>
    Private Sub UpdateShelvesFromXmlMess()
        Dim carpets As List(Of CheckXmlCarpet)
        Dim _grid As GridControl

        With CType(UiHelper.View.ContentContainers("XmlMess"), WindowsUI.Page)
            With CType(CType(.Document, BaseDocument).Control, uc_XmlMess)
                _grid = .GridControl
                carpets = CType(.GridControl.DataSource, List(Of CheckXmlCarpet))
            End With
        End With
        With (From c In carpets Where Not Object.Equals(c.Carpet, Nothing) Select c).ToList
            Try

                UiHelper.View.Manager.ContainerControl.Cursor = Cursors.WaitCursor
                _grid.BeginUpdate()

                For Each c As CheckXmlCarpet In .ToList
                    Try
                        With c.Carpet
                            If Not .Shelf.OID.Equals(c.XmlCarpet.MBNC_POSITION) Then
                                .Shelf = uow.GetObjectByKey(.Shelf.ClassInfo, c.XmlCarpet.MBNC_POSITION.STGL_ID, True)
                            End If
                            ' Placed takes the imported MBNC_DEPOSITION value whenever the two
                            ' differ.
                            If Not .Placed.Equals(c.XmlCarpet.MBNC_DEPOSITION) Then
                                .Placed = c.XmlCarpet.MBNC_DEPOSITION
                            End If
                        End With
                        uow.CommitChanges()
                    Catch ex As Exception
                        UiHelper.ShowMessageBox("Ενημέρωση είδους", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                Next
            Catch ex As Exception
                UiHelper.ShowMessageBox("Ενημέρωση είδους", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                CType(_grid.MainView, GridView).RefreshData()
                _grid.EndUpdate()
                UiHelper.View.Manager.ContainerControl.Cursor = Cursors.Default
            End Try
        End With

    End Sub
    ''' <summary>
    ''' Opens an editor for the double-clicked row. The mouse position is converted from screen to
    ''' grid coordinates and hit-tested, and only hits inside a row or cell that has a band count.
    ''' The band named dx_GridBand_Mess edits the imported XmlCarpet, any other band edits the
    ''' matched Carpet, and a side that is Nothing opens nothing.
    ''' </summary>
    Public Sub IndexGrid_xml_DoubleClick(sender As Object, e As EventArgs)

        ' The cast expects the uc_XmlMess grid to use a BandedGridView; GetFocusedRow returns
        ' Object, so .XmlCarpet and .Carpet are resolved late-bound at run time.
        With CType(CType(sender, GridControl).MainView, BandedGridView)
            Dim container As XtraUserControl = CType(DirectCast(.GridControl, Control).Parent, XtraUserControl)
            Dim pt As System.Drawing.Point = DirectCast(.GridControl, Control).PointToClient(Control.MousePosition)
            Dim info As BandedGridHitInfo = .CalcHitInfo(pt)
            If (info.InRow OrElse info.InRowCell) AndAlso Not Object.Equals(info.Band, Nothing) Then
                Select Case info.Band.Name
                    Case "dx_GridBand_Mess"
                        If Not Object.Equals(.GetFocusedRow.XmlCarpet, Nothing) Then
                            ' Both editor calls pass RefreshXmlValue and CancelXmlChanges as
                            ' callbacks, and both of those reactivate the XmlMess page.
                            UiHelper.Editors.ShowEditor(Me, .GetFocusedRow.XmlCarpet, AddressOf Me.RefreshXmlValue, AddressOf Me.CancelXmlChanges, False, True, False, False)
                        End If
                    Case Else
                        If Not Object.Equals(.GetFocusedRow.Carpet, Nothing) Then
                            UiHelper.Editors.ShowEditor(Me, .GetFocusedRow.Carpet, AddressOf Me.RefreshXmlValue, AddressOf Me.CancelXmlChanges, False, True, False, False)
                        End If
                End Select
            End If
        End With

    End Sub
    ''' <summary>
    ''' Ignores Row and reactivates the XmlMess page; the grid itself is not refreshed here.
    ''' </summary>
    Public Sub RefreshXmlValue(ByRef Row As Object)
        UiHelper.View.ActivateContainer(UiHelper.View.ContentContainers("XmlMess"))
    End Sub
    ''' <summary>
    ''' Same as RefreshXmlValue: Row is not used, and the XmlMess page is activated again.
    ''' </summary>
    Public Sub CancelXmlChanges(ByRef Row As Object)
        UiHelper.View.ActivateContainer(UiHelper.View.ContentContainers("XmlMess"))
    End Sub
    ''' <summary>
    ''' Builds the NewLand page once, on the grid from NewLandGrid, and returns the cached page
    ''' afterwards; the Name NewLand is the key OpenNewLand and UpdateFromNewLand use to find it.
    ''' Its two buttons carry the Tags Import and Update that NewLand_ButtonClick matches, and the
    ''' ButtonClick handler is attached only when the page is created.
    ''' </summary>
    Public Function InitNewLand(ByVal e As TileClickEventArgs) As Page
        Dim LandPage As Page = UiHelper.View.ContentContainers("NewLand")

        If Object.Equals(UiHelper.View.ContentContainers("NewLand"), Nothing) Then

            LandPage = New Page With {.Name = "NewLand", .Subtitle = "Αρχείο New Land"}
            LandPage.Document = UiHelper.View.AddDocument(NewLandGrid, Nothing)

            UiHelper.View.ContentContainers.Add(LandPage)

            LandPage.Parent = Me
            e.Tile.ActivationTarget = LandPage

            With LandPage
                .Buttons.Clear()
                .Buttons.Add(New WindowsUIButton With {.Caption = Captions.Buttons.Open, .Image = ButtonImages.Open, .Tag = "Import"})
                .Buttons.Add(New WindowsUIButton With {.Caption = Captions.Buttons.Apply, .Image = ButtonImages.Apply, .Tag = "Update"})


                AddHandler .ButtonClick, AddressOf NewLand_ButtonClick
            End With
        End If
        Return LandPage
    End Function
    ''' <summary>
    ''' Builds a read-only grid for SScanRow lists, with State, Code and Shelf columns bound by
    ''' field name plus one empty column. The State column shows an image and a description for each
    ''' iCarpetState value through an image combo box.
    ''' </summary>
    Private Function NewLandGrid() As GridControl

        Dim grid As New GridControl
        Dim view As New GridView
        Dim col As GridColumn
        Dim cmb As RepositoryItemImageComboBox
        ' Makes sure the control has a GridView, then uses that view, not the one created above,
        ' for all column setup.
        If Object.Equals(grid.MainView, Nothing) Then grid.MainView = New GridView
        view = grid.MainView
        With CType(grid.MainView, GridView)
            CType(.OptionsBehavior, DevExpress.XtraGrid.Views.Base.ColumnViewOptionsBehavior).Editable = False
            .RowHeight = 22
            With .OptionsView
                .ShowGroupPanel = False
                .ShowFooter = True
            End With
            With .OptionsSelection
                .EnableAppearanceFocusedCell = False
                .EnableAppearanceFocusedRow = True
                .MultiSelect = False
            End With

        End With

        ' Fixed-width columns that cannot be moved, merged or grouped keep the layout the same for
        ' every file loaded.
        col = view.Columns.AddField("State")
        cmb = New RepositoryItemImageComboBox
        grid.RepositoryItems.AddRange(New RepositoryItem() {cmb})
        With col
            .Caption = "Κατάσταση"
            .Visible = True
            With .OptionsColumn
                .AllowMove = False
                .AllowMerge = DefaultBoolean.False
                .AllowGroup = DefaultBoolean.False
                .FixedWidth = True
            End With
            .ColumnEdit = cmb
            .Width = 120
        End With

        col = view.Columns.AddField("Code")
        With col
            .Caption = "Είδος"
            .Visible = True
            .Width = 120
            With .Summary
                ' The footer shows the number of rows through a Count summary on Code; for
                ' example, 42 scanned rows show 42.
                .Add(DevExpress.Data.SummaryItemType.Count, "Code", "{0}")
            End With
            With .OptionsColumn
                .AllowMove = False
                .AllowMerge = DefaultBoolean.False
                .AllowGroup = DefaultBoolean.False
                .FixedWidth = True
            End With
        End With

        col = view.Columns.AddField("Shelf")
        With col
            .Caption = "Ράφι"
            .Visible = True
            .Width = 120
            With .OptionsColumn
                .AllowMove = False
                .AllowMerge = DefaultBoolean.False
                .AllowGroup = DefaultBoolean.False
                .FixedWidth = True
            End With
        End With

        ' An unbound column with no field name and no focus, sort or filter. It is the only column
        ' without FixedWidth, so it takes up the width left over by the fixed columns.
        col = New GridColumn
        With col
            .FieldName = Nothing
            .Caption = ""
            .Visible = True
            With .OptionsColumn
                .AllowMove = False
                .AllowMerge = DefaultBoolean.False
                .AllowGroup = DefaultBoolean.False
                .AllowFocus = False
                .AllowSort = DefaultBoolean.False
            End With
            With .OptionsFilter
                .AllowAutoFilter = False
                .AllowFilter = False
            End With
        End With
        view.Columns.Add(col)

        Dim imgList As New ImageCollection With {.ImageSize = New System.Drawing.Size(24, 24)}
        cmb.LargeImages = imgList
        ' One combo item per iCarpetState value: the image and the description are looked up in
        ' resources by the value's name, and the index returned by Images.Add links each item to
        ' its image in the 24 by 24 collection.
        For Each St As iCarpetState In [Enum].GetValues(GetType(iCarpetState))
            Dim item As New DevExpress.XtraEditors.Controls.ImageComboBoxItem With {
                    .ImageIndex = imgList.Images.Add(iCarpetStateImages.ResourceManager.GetObject(St.ToString)),
                    .Value = St,
                    .Description = Enumerations.iCarpetState.ResourceManager.GetString(St.ToString)
                }
            cmb.Items.Add(item)
        Next


        Return grid
    End Function
    ''' <summary>
    ''' Routes NewLand page buttons by Tag: Import opens a file, and Update hands off to
    ''' UpdateFromNewLand.
    ''' </summary>
    Public Sub NewLand_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)

        Select Case CType(e.Button, WindowsUIButton).Tag
            Case "Import"
                OpenNewLand()
            Case "Update"
                UpdateFromNewLand()
        End Select
    End Sub
    ''' <summary>
    ''' Picks a .txt file, parses it with NewLandFile and binds the resulting rows to the NewLand
    ''' grid. Any other extension returns without touching the grid; parsing runs before the Try, so
    ''' a parse error skips the cursor handling.
    ''' </summary>
    Private Sub OpenNewLand()

        Dim dlg As XtraOpenFileDialog = New XtraOpenFileDialog
        Dim _ScanRows As List(Of SScanRow)
        With dlg
            .Title = "Επιλογή αρχείου προέλευσης δεδομένων"
            .Filter = "Αρχεία κειμένου (*.txt)|*.txt"
            .RestoreDirectory = True
        End With
        _ScanRows = Nothing

        If (dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then

            Dim filetype As String = System.IO.Path.GetExtension(dlg.FileName).TrimStart("."c)
            Select Case filetype
                Case "txt"
                    _ScanRows = NewLandFile(dlg.FileName)
                Case Else
                    Return
            End Select

        End If
        Try
            Application.OpenForms(0).Cursor = Cursors.WaitCursor
            With CType(UiHelper.View.ContentContainers("NewLand"), WindowsUI.Page)
                CType(CType(.Document, BaseDocument).Control, DevExpress.XtraGrid.GridControl).DataSource = _ScanRows
            End With

        Catch ex As Exception
            Throw ex
        Finally
            Application.OpenForms(0).Cursor = Cursors.Default
        End Try

    End Sub
    Private Sub UpdateFromNewLand()
        Dim ScanRowa As List(Of SScanRow)
        With CType(UiHelper.View.ContentContainers("NewLand"), WindowsUI.Page)
            ScanRowa = CType(CType(.Document, BaseDocument).Control, GridControl).DataSource
        End With
    End Sub
    ''' <summary>
    ''' Parses a scan file line by line: blank lines are skipped, a line shorter than 5 characters
    ''' becomes the current code, and any longer line is converted with CLng and added with the most
    ''' recent code. For the lines A1, 1002003, 1002004, B2, 2003004 the result is (A1, 1002003),
    ''' (A1, 1002004), (B2, 2003004); numeric lines before the first short line get a Nothing code.
    ''' </summary>
    Private Function NewLandFile(ByVal Path As String) As List(Of SScanRow)
        Dim list As New List(Of SScanRow)
        Dim LastCode As String = Nothing
        Dim objReader As New StreamReader(Path)

        Do While objReader.Peek() >= 0
            Dim code As String = objReader.ReadLine()
            If Not String.IsNullOrEmpty(code) Then
                If code.Length < 5 Then
                    LastCode = code
                Else
                    ' CLng throws for text that is not a number and for values outside the Long
                    ' range, which ends the parse.
                    list.Add(New SScanRow(LastCode, CLng(code)))
                End If
            End If
        Loop
        objReader.Close()
        Return list
    End Function


    Private _FlyUpdate As FlyoutDialog
    Private _AddPrice As FlyoutDialog
    ''' <summary>
    ''' Created on first read, with the first open form as owner and a 700-wide uc_UpdatePrices; the
    ''' same dialog, and so the same content control, is shown on every later click.
    ''' </summary>
    Private ReadOnly Property AddPrice As FlyoutDialog
        Get
            If Object.Equals(_AddPrice, Nothing) Then
                Dim closeAction As New FlyoutAction() With {.Caption = "Ενημέρωση τιμών"}
                Dim dialogContent As New uc_UpdatePrices With {.Width = 700}
                _AddPrice = New FlyoutDialog(Application.OpenForms(0), closeAction, dialogContent)
            End If
            Return _AddPrice
        End Get

    End Property


    Private _CalculateKeeping As FlyoutDialog
    ''' <summary>
    ''' Cached like AddPrice, hosting a 550-high uc_CalculateKeeping.
    ''' </summary>
    Private ReadOnly Property CalculateKeeping As FlyoutDialog
        Get
            If Object.Equals(_CalculateKeeping, Nothing) Then
                Dim closeAction As New FlyoutAction() With {.Caption = "Ενημέρωση φύλαξης"}
                Dim dialogContent As New uc_CalculateKeeping With {.Height = 550}
                _CalculateKeeping = New FlyoutDialog(Application.OpenForms(0), closeAction, dialogContent)
            End If
            Return _CalculateKeeping
        End Get

    End Property

    Private _FixNullValues As FlyoutDialog
    ''' <summary>
    ''' Cached dialog behind the FixNullValues tile, hosting a 450-high uc_FixNullValues.
    ''' </summary>
    Private ReadOnly Property FixNullValues As FlyoutDialog
        Get
            If Object.Equals(_FixNullValues, Nothing) Then
                Dim closeAction As New FlyoutAction() With {.Caption = "Ελεγχος βάσης δεδομένων"}
                Dim dialogContent As New uc_FixNullValues With {.Height = 450}
                _FixNullValues = New FlyoutDialog(Application.OpenForms(0), closeAction, dialogContent)
            End If
            Return _FixNullValues
        End Get

    End Property
    ''' <summary>
    ''' Not cached: every read builds a new uc_CleanStorage and a new dialog, so each opening starts
    ''' from fresh content.
    ''' </summary>
    Private ReadOnly Property CleanStorage As FlyoutDialog
        Get

            Dim closeAction As New FlyoutAction() With {.Caption = "Εκκαθάριση ειδών"}
            Dim dialogContent As New uc_CleanStorage With {.Width = 640, .Height = 450}
            Return New FlyoutDialog(Application.OpenForms(0), closeAction, dialogContent)

        End Get

    End Property
    Private _CleanAudits As FlyoutDialog
    ''' <summary>
    ''' Cached dialog hosting a 900-wide uc_CleanAudits, opened by the CleanLogs Case of the Click
    ''' handler.
    ''' </summary>
    Private ReadOnly Property CleanAudits As FlyoutDialog
        Get
            If Object.Equals(_CleanAudits, Nothing) Then
                Dim closeAction As New FlyoutAction() With {.Caption = "Εκκαθάριση ιστορικού εγγραφών"}
                Dim dialogContent As New uc_CleanAudits With {.Width = 900}
                _CleanAudits = New FlyoutDialog(Application.OpenForms(0), closeAction, dialogContent)
            End If
            Return _CleanAudits
        End Get

    End Property
#End Region

End Class
