' Builds the home tile screen from DevExpress WindowsUI tiles, choosing which tiles to show by
' UiHelper.MainFeature. Each tile is created lazily by its property and cached in a protected
' field, and InitializeTiles reads those properties in order, so only the tiles of the active
' feature are ever built. When a tile with no activation target is clicked, the target page is
' built or looked up under an overlay splash, keyed on the tile's name string, and later clicks
' skip that step. A double click on a row of the carpet index opens that carpet in its editor, and
' a container button click logs the user out to the login screen.
Imports System.ComponentModel
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports CoreResources = NortaVan.UI.Controls.My.Resources

''' <summary>
''' Tile container that adds itself to the main view's content containers; its tiles lead to the
''' other screens of the program.
''' </summary>
Public Class CarpetCleaningScreen
	Inherits oTileContainer

#Region "elements"


	''' <summary>
	''' Backing fields for the lazy tile properties below. Each stays Nothing until its property is
	''' first read, and because they are Protected, a derived class that sets one first gets that
	''' instance returned by the property.
	''' </summary>
	Protected _tile_ControlPanel As Tile
	Protected _tile_Stats As Tile

	Protected _tile_Indexes As Tile
	Protected _tile_CustomerIndex As Tile
	Protected _tile_AppsIndex As Tile
	Protected _tile_MsgIndex As Tile
	Protected _tile_InvoicesIndex As Tile
	Protected _tile_CarpetIndex As Tile


	Protected _tile_Reports As Tile
	Protected _tile_CallCenter As Tile
	Protected _tile_Routes As Tile
	Protected _tile_Routes_Touch As Tile
	Protected _tile_Receipts As Tile
	Protected _tile_Messures As Tile
	Protected _tile_Carpets As Tile

	''' <summary>
	''' Filled by the CarpetIndex property together with its double-click handler.
	''' </summary>
	Private _CarpetIndex As IndexPage

	Protected _tile_Messurements As Tile
	Protected _tile_Placement As Tile
	Protected _tile_PLC As Tile
	Protected _tile_licenses As Tile
	Protected _tile_VerionHistory As Tile
	Protected _tile_Settings_RalvoRix As Tile
	Protected _tile_Tables As Tile
	Protected _tile_Themes As Tile
	Protected _tile_Word As Tile
	Protected _tile_Excel As Tile
	Protected _tile_CarpetStatus As Tile
	Protected _tile_Status As Tile
	Protected _tile_Campains As Tile
	Protected _tile_Tools As Tile
	Protected _tile_UltraMobile As Tile
	Protected _tile_Production As Tile

#End Region

	''' <summary>
	''' Order matters: InitializeComponent sets an indent of 28 that the properties below replace
	''' with 20, and the layout is configured before InitializeTiles fills Items.
	''' </summary>
	Sub New()
		MyBase.New()

		'---------------------------------------
		InitializeComponent()
		' Registering here lets the view find and activate this screen through its containers
		' collection before any tile exists.
		UiHelper.View.ContentContainers.Add(Me)
		'---------------------------------------
		Properties.Padding = New Padding(10)
		' Tile size comes from the current device's settings, converted to Integer with CInt, so
		' the layout follows the terminal it runs on.
		Properties.ItemSize = CInt(NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.UI_TileSize)
		Properties.IndentBetweenGroups = 20
		Properties.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
		Properties.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Center
		' Four rows per column; with top and centre alignment the tile groups start at the top and
		' are centred horizontally.
		Properties.RowCount = 4

		' Runs last so tiles are added into the already configured layout.
		InitializeTiles()
	End Sub


	''' <summary>
	''' Does nothing when no current user is set; otherwise it walks the tiles already in Items,
	''' which is why InitializeTiles calls it after adding them.
	''' </summary>
	Public Sub ApplyRights()
		If Not Object.Equals(dbHelper.Defaults.CurrentUser, Nothing) Then
			For Each tile As Tile In Items
			Next
		End If
	End Sub

	''' <summary>
	''' Returns True unconditionally, so a caller checking it never gets a refusal from this screen.
	''' </summary>
	Public Function canExecuteSizeFunction() As Boolean
		Return True
	End Function
	'''<summary>
	''' Αρχικοποίηση τον tile
	'''</summary>
	Private Sub InitializeTiles()

		' Administration and Invoicing share the full tile set, CarpetCleaning adds no tiles, and
		' Placement and RalvoRix get two tiles each. With no Case Else, any other feature value
		' also leaves the screen empty.
		Select Case UiHelper.MainFeature


			Case Feature.Administration, Feature.Invoicing

				' Reading each property here is what first creates its tile; the order of these
				' calls is the order in which tiles enter Items.
				Items.Add(tile_ControlPanel)
				Items.Add(tile_Stats)
				Items.Add(tile_Reports)
				Items.Add(tile_CallCenter)
				Items.Add(tile_Routes)
				Items.Add(tile_Receipts)
				Items.Add(tile_Messures)
				Items.Add(Tile_Placement)
				Items.Add(tile_Indexes)
				Items.Add(tile_Campains)
				Items.Add(tile_Production)
				Items.Add(tile_UltraMobile)
				Items.Add(tile_Word)
				Items.Add(tile_Excel)
				Items.Add(tile_CarpetStatus)
				Items.Add(tile_Tools)
				Items.Add(tile_licenses)
				Items.Add(tile_Tables)
				Items.Add(tile_Themes)

				Items.Add(tile_VerionHistory)

			Case Feature.CarpetCleaning

			Case Feature.Placement

				Items.Add(tile_Messurements)
				Items.Add(Tile_Placement)

			Case Feature.RalvoRix

				Items.Add(tile_PLC)
				Items.Add(tile_Settings_RalvoRix)

		End Select
		' Called after the tiles are in Items, since ApplyRights iterates Items.
		ApplyRights()
	End Sub


	''' <summary>
	''' Created on first read and cached, so repeated reads return the same tile. Its key
	''' "ControlPanel" is the string MainScreen_Click matches to build a new ControlPanel.
	''' </summary>
	Public ReadOnly Property tile_ControlPanel As Tile
		Get
			If _tile_ControlPanel Is Nothing Then
				_tile_ControlPanel = New ModuleTile(UiHelper.Manager.Container, "ControlPanel", "Εικόνα επιχείρησης", TileItemSize.Wide, System.Drawing.Color.FromArgb(126, 56, 120), CoreResources.Tiles.Dashboard, "Συνοπτική εικόνα", "Στατιστικά", "", True, Nothing)
			End If
			Return _tile_ControlPanel
		End Get
	End Property

	''' <summary>
	''' Key "Statistics" opens the index page found for the "Dashboard" class info.
	''' </summary>
	Public ReadOnly Property tile_Stats As Tile
		Get
			If _tile_Stats Is Nothing Then
				_tile_Stats = New ModuleTile(UiHelper.Manager.Container, "Statistics", "Εικόνα επιχείρησης", TileItemSize.Medium, System.Drawing.Color.FromArgb(218, 133, 80), CoreResources.Tiles.Statistics, "Στατιστικά", "Στατιστικά", "", True, Nothing)
			End If
			Return _tile_Stats
		End Get
	End Property


	''' <summary>
	''' Key "Indexes" builds an IndexesScreen with its own caption and subtitle.
	''' </summary>
	Public ReadOnly Property tile_Indexes As Tile
		Get
			If _tile_Indexes Is Nothing Then
				_tile_Indexes = New ModuleTile(UiHelper.Manager.Container, "Indexes", "Εικόνα επιχείρησης", TileItemSize.Wide, System.Drawing.Color.ForestGreen, CoreResources.Tiles.History, "Ευρετήρια")
			End If
			Return _tile_Indexes
		End Get
	End Property

	''' <summary>
	''' Key "CustomerIndex" opens the index page for the "Customer" class info.
	''' </summary>
	Public ReadOnly Property tile_CustomerIndex As Tile
		Get
			If _tile_CustomerIndex Is Nothing Then
				_tile_CustomerIndex = New ModuleTile(UiHelper.Manager.Container, "CustomerIndex", "Εικόνα επιχείρησης", TileItemSize.Medium, System.Drawing.Color.ForestGreen, CoreResources.Tiles.Customers, "Πελάτες")
			End If
			Return _tile_CustomerIndex
		End Get
	End Property
	''' <summary>
	''' Key "AppsIndex" opens the index page for the "Appointment" class info.
	''' </summary>
	Public ReadOnly Property tile_AppsIndex As Tile
		Get
			If _tile_AppsIndex Is Nothing Then
				_tile_AppsIndex = New ModuleTile(UiHelper.Manager.Container, "AppsIndex", "Εικόνα επιχείρησης", TileItemSize.Small, System.Drawing.Color.FromArgb(218, 133, 21), CoreResources.Tiles.Schedule, "Ραντεβού")
			End If
			Return _tile_AppsIndex
		End Get
	End Property
	''' <summary>
	''' Key "MsgIndex" opens the index page for the "Message" class info.
	''' </summary>
	Public ReadOnly Property tile_MsgIndex As Tile
		Get
			If _tile_MsgIndex Is Nothing Then
				_tile_MsgIndex = New ModuleTile(UiHelper.Manager.Container, "MsgIndex", "Εικόνα επιχείρησης", TileItemSize.Small, System.Drawing.Color.FromArgb(218, 133, 21), CoreResources.Tiles.Message, "Μηνύματα")
			End If
			Return _tile_MsgIndex
		End Get
	End Property
	''' <summary>
	''' Key "InvoicesIndex" opens the index page for the "Invoice" class info.
	''' </summary>
	Public ReadOnly Property tile_InvoicesIndex As Tile
		Get
			If _tile_InvoicesIndex Is Nothing Then
				_tile_InvoicesIndex = New ModuleTile(UiHelper.Manager.Container, "InvoicesIndex", "Εικόνα επιχείρησης", TileItemSize.Small, System.Drawing.Color.FromArgb(218, 180, 21), CoreResources.Tiles.Invoice, "Παραστατικά")
			End If
			Return _tile_InvoicesIndex
		End Get
	End Property
	''' <summary>
	''' Key "CarpetIndex" opens the index page for the "Carpet" class info.
	''' </summary>
	Public ReadOnly Property tile_CarpetIndex As Tile
		Get
			If _tile_CarpetIndex Is Nothing Then
				_tile_CarpetIndex = New ModuleTile(UiHelper.Manager.Container, "CarpetIndex", "Εικόνα επιχείρησης", TileItemSize.Small, System.Drawing.Color.FromArgb(218, 120, 180), CoreResources.Tiles.Box, "Είδη")
			End If
			Return _tile_CarpetIndex
		End Get
	End Property

	''' <summary>
	''' Key "Reports" builds a new dx_tc_Reports on the first click only, since the target is then
	''' kept.
	''' </summary>
	Public ReadOnly Property tile_Reports As Tile
		Get
			If _tile_Reports Is Nothing Then
				_tile_Reports = New ModuleTile(UiHelper.Manager.Container, "Reports", "Εικόνα επιχείρησης", TileItemSize.Medium, System.Drawing.Color.FromArgb(255, 67, 67), CoreResources.Tiles.Document, "Αναφορές")
			End If
			Return _tile_Reports
		End Get
	End Property


	''' <summary>
	''' Placed in a different group string from the tiles above, so it appears in a separate group.
	''' </summary>
	Public ReadOnly Property tile_CallCenter As Tile
		Get
			If _tile_CallCenter Is Nothing Then
				_tile_CallCenter = New ModuleTile(UiHelper.Manager.Container, "CallCenter", "Εργασίες", TileItemSize.Wide, System.Drawing.Color.YellowGreen, CoreResources.Tiles.CallCenter, "Εξυπηρέτηση πελατών", "", "Εξυπηρέτηση πελατών", True, Nothing)
			End If
			Return _tile_CallCenter
		End Get
	End Property


	''' <summary>
	''' The With initializer sets Enabled after the constructor has run.
	''' </summary>
	Public ReadOnly Property tile_Routes As Tile
		Get
			If _tile_Routes Is Nothing Then
				_tile_Routes = New ModuleTile(UiHelper.Manager.Container, "Routes", "Εργασίες", TileItemSize.Medium, System.Drawing.Color.FromArgb(102, 82, 162), CoreResources.Tiles.Route, "Δρομολόγια", "Διαμορφώστε τα δρομολόγιά σας ", "", True, Nothing) With {.Enabled = True}

			End If
			Return _tile_Routes
		End Get
	End Property

	''' <summary>
	''' Shares colour, icon and group with tile_Routes but carries the key "RoutesTouch".
	''' </summary>
	Public ReadOnly Property tile_Routes_Touch As Tile
		Get
			If _tile_Routes_Touch Is Nothing Then
				_tile_Routes_Touch = New ModuleTile(UiHelper.Manager.Container, "RoutesTouch", "Εργασίες", TileItemSize.Medium, System.Drawing.Color.FromArgb(102, 82, 162), CoreResources.Tiles.Route, "Δρομολόγια 1", "Διαμορφώστε τα δρομολόγιά σας ", "", True, Nothing)

			End If
			Return _tile_Routes_Touch
		End Get
	End Property


	''' <summary>
	''' Key "Receipts" opens SearchReceipt.
	''' </summary>
	Public ReadOnly Property tile_Receipts As Tile
		Get
			If _tile_Receipts Is Nothing Then
				_tile_Receipts = New ModuleTile(UiHelper.Manager.Container, "Receipts", "Εργασίες", TileItemSize.Medium, System.Drawing.Color.FromArgb(224, 200, 26), CoreResources.Tiles.Document, "Παραλαβές", "Καταχωρήστε τα παραστατικά παραλαβής χαλιών", "", True, Nothing)
			End If
			Return _tile_Receipts
		End Get
	End Property

	''' <summary>
	''' Key "Messures" opens SearchCarpet, the same target that tile_Messurements uses.
	''' </summary>
	Public ReadOnly Property tile_Messures As Tile
		Get
			If _tile_Messures Is Nothing Then
				_tile_Messures = New ModuleTile(UiHelper.Manager.Container, "Messures", "Εργασίες", TileItemSize.Medium, System.Drawing.Color.FromArgb(218, 133, 21), CoreResources.Tiles.measure, "Μετρήσεις", "Κοστολόγηση ειδών", "", True, Nothing)
			End If
			Return _tile_Messures
		End Get
	End Property


	''' <summary>
	''' Unlike the others, this is a plain Tile built on Manager.Container with its own text
	''' element, size and group. MainScreen_Click casts every clicked tile to ModuleTile.
	''' </summary>
	Public ReadOnly Property tile_Carpets As Tile
		Get
			If _tile_Carpets Is Nothing Then
				_tile_Carpets = New Tile(Manager.Container)
				With _tile_Carpets
					.Properties.ItemSize = TileItemSize.Medium
					.Elements.Add(New TileItemElement() With {.Text = "Ευρετήριο ειδών"})
					.Enabled = True
					.Group = "Εργασίες"
				End With
			End If
			Return _tile_Carpets
		End Get
	End Property
	''' <summary>
	''' Looked up once through IndexPages.FindIndex for the "Carpet" class info and then cached.
	''' </summary>
	Private ReadOnly Property CarpetIndex As IndexPage
		Get
			If Object.Equals(_CarpetIndex, Nothing) Then
				_CarpetIndex = IndexPages.FindIndex(dbHelper.ClassInfos("Carpet"), True, True)
				' Inside the Nothing check, so the handler is attached once per cached page and a
				' double click opens only one editor.
				AddHandler _CarpetIndex.Grid.DoubleClick, AddressOf GridView_DoubleClick
			End If
			Return _CarpetIndex
		End Get

	End Property

	''' <summary>
	''' Requires sender to be a GridControl whose MainView is a GridView; otherwise the CType casts
	''' throw InvalidCastException.
	''' </summary>
	Public Sub GridView_DoubleClick(sender As Object, e As EventArgs)

		' Get a view from the GridControl.
		Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(CType(sender, DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
		' Calculate a point in the client coordinates.
		Dim point As Point = view.GridControl.PointToClient(Control.MousePosition)
		' Call the CalcHitInfo method to get information about a hot spot.
		Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(point)
		' Double clicks on headers, the empty area or other hot spots are ignored; only a row or a
		' row cell opens an editor.
		If info.InRow OrElse info.InRowCell Then
			' Assumes every row object in this grid is a Carpet.
			Dim myObj As Carpet = CType(view.GetRow(info.RowHandle), Carpet)
			Dim oIndex = CarpetIndex
			' The editor is chosen by the carpet's class info.
			Dim nPage = UiHelper.Editors.FindEditor(myObj.ClassInfo, False, False)
			' Source points the editor back to the carpet index page it came from, with
			' SourceRecord naming the clicked carpet.
			nPage.Source = oIndex
			nPage.SourceControl = Nothing
			nPage.SourceRecord = myObj

			' Data is assigned before activation, so the editor shows the carpet as soon as it
			' appears.
			nPage.AssignDataSource(myObj, Nothing)
			UiHelper.View.ActivateContainer(nPage)

		End If
	End Sub
	''' <summary>
	''' Shown only for the Placement feature; its key opens SearchCarpet like tile_Messures.
	''' </summary>
	Public ReadOnly Property tile_Messurements As Tile
		Get
			If _tile_Messurements Is Nothing Then
				_tile_Messurements = New ModuleTile(UiHelper.Manager.Container, "Messurements", "Εργασίες", TileItemSize.Wide, System.Drawing.Color.FromArgb(126, 115, 95), CoreResources.Tiles.measure, "Μετρήσεις", "", "Μετρήσεις", True, Nothing)
			End If
			Return _tile_Messurements
		End Get
	End Property

	''' <summary>
	''' Shared by the full set and the Placement feature; its key "Placement" opens CarpetPlacement.
	''' </summary>
	Public ReadOnly Property Tile_Placement As Tile
		Get
			If _tile_Placement Is Nothing Then
				_tile_Placement = New ModuleTile(UiHelper.Manager.Container, "Placement", "Εργασίες", TileItemSize.Medium, System.Drawing.Color.ForestGreen, CoreResources.Tiles.Warehouse, "Τοποθέτηση", "", "Τοποθέτηση ειδών σε ράφι", True, Nothing)
			End If
			Return _tile_Placement
		End Get
	End Property

	''' <summary>
	''' Shown only for the RalvoRix feature, together with tile_Settings_RalvoRix.
	''' </summary>
	Public ReadOnly Property tile_PLC As Tile
		Get
			If _tile_PLC Is Nothing Then
				' The name "RalvoRix" differs from the property name. It pairs with the
				' "RalvoRix" case in MainScreen_Click.
				_tile_PLC = New ModuleTile(UiHelper.Manager.Container, "RalvoRix", "RalvoRix", TileItemSize.Wide, System.Drawing.Color.YellowGreen, CoreResources.Tiles.measure, "Λήψη δεδομένω από PLC", "", "Μετρήσεις", True, Nothing)
			End If
			Return _tile_PLC
		End Get
	End Property

	''' <summary>
	''' The key "Account" is what MainScreen_Click matches to open LicensePage, so it differs from
	''' the property name.
	''' </summary>
	Public ReadOnly Property tile_licenses As Tile
		Get
			If _tile_licenses Is Nothing Then
				_tile_licenses = New ModuleTile(UiHelper.Manager.Container, "Account", "Παραμετροποίηση", TileItemSize.Wide, System.Drawing.Color.FromArgb(102, 82, 162), CoreResources.Tiles.profile, "Ο λογαριασμός μου", " ", "Παραμετροποίηση", True, Nothing)
			End If
			Return _tile_licenses
		End Get
	End Property

	''' <summary>
	''' Key "VersionHistory" opens the shared SharedContainers.VersionHistory page instead of a new
	''' one.
	''' </summary>
	Public ReadOnly Property tile_VerionHistory As Tile
		Get
			If _tile_VerionHistory Is Nothing Then
				_tile_VerionHistory = New ModuleTile(UiHelper.Manager.Container, "VersionHistory", "Παραμετροποίηση", TileItemSize.Wide, System.Drawing.Color.DarkOrchid, CoreResources.Tiles.History, "Ιστορικό αλλαγών", " ", "Παραμετροποίηση", True, Nothing)
			End If
			Return _tile_VerionHistory
		End Get
	End Property
	''' <summary>
	''' Key "RalvoRixSettings" is resolved by name from the view's containers.
	''' </summary>
	Public ReadOnly Property tile_Settings_RalvoRix As Tile
		Get
			If _tile_Settings_RalvoRix Is Nothing Then
				_tile_Settings_RalvoRix = New ModuleTile(UiHelper.Manager.Container, "RalvoRixSettings", "Παραμετροποίηση", TileItemSize.Medium, System.Drawing.Color.Goldenrod, CoreResources.Tiles.Settings, "Σταθερές", "Κάντε κλίκ εδώ για να ορίσετε τις ρυθμίσεις που αφορούν το συγκεκριμένο τερματικό", "", True, Nothing)
			End If
			Return _tile_Settings_RalvoRix
		End Get
	End Property
	''' <summary>
	''' Key "Tables" builds a TableCategories page that MainScreen_Click configures.
	''' </summary>
	Public ReadOnly Property tile_Tables As Tile
		Get
			If _tile_Tables Is Nothing Then
				_tile_Tables = New ModuleTile(UiHelper.Manager.Container, "Tables", "Παραμετροποίηση", TileItemSize.Medium, System.Drawing.Color.Plum, CoreResources.Tiles.Tables, "Πίνακες", " ", "Παραμετροποίηση", True, Nothing)
			End If
			Return _tile_Tables
		End Get
	End Property
	''' <summary>
	''' Key "Themes" opens the shared SharedContainers.ThemesPage.
	''' </summary>
	Public ReadOnly Property tile_Themes As Tile
		Get
			If _tile_Themes Is Nothing Then
				_tile_Themes = New ModuleTile(UiHelper.Manager.Container, "Themes", "Παραμετροποίηση", TileItemSize.Medium, System.Drawing.Color.Goldenrod, CoreResources.Tiles.Themes, "Θέματα", "Κάντε κλίκ εδώ για να επιλέξετε την εμφάνιση που επιθυμείτε", "", True, Nothing)
			End If
			Return _tile_Themes
		End Get
	End Property
	''' <summary>
	''' Key "Word" opens the index page for the "Word" class info.
	''' </summary>
	Public ReadOnly Property tile_Word As Tile
		Get
			If _tile_Word Is Nothing Then
				_tile_Word = New ModuleTile(UiHelper.Manager.Container, "Word", "Εργαλεία", TileItemSize.Small, System.Drawing.Color.DeepSkyBlue, CoreResources.Tiles.Word, "Εγγραφα") With {.Enabled = True}
			End If
			Return _tile_Word
		End Get
	End Property
	''' <summary>
	''' Key "Excel" opens the index page for the "Excel" class info.
	''' </summary>
	Public ReadOnly Property tile_Excel As Tile
		Get
			If _tile_Excel Is Nothing Then
				_tile_Excel = New ModuleTile(UiHelper.Manager.Container, "Excel", "Εργαλεία", TileItemSize.Small, System.Drawing.Color.ForestGreen, CoreResources.Tiles.Excel, "Φύλλα εργασίας") With {.Enabled = True}
			End If
			Return _tile_Excel
		End Get
	End Property

	''' <summary>
	''' Key "CarpetsState" differs from the property name and opens SharedContainers.CarpetState;
	''' the icon is the Excel one.
	''' </summary>
	Public ReadOnly Property tile_CarpetStatus As Tile
		Get
			If _tile_CarpetStatus Is Nothing Then
				_tile_CarpetStatus = New ModuleTile(UiHelper.Manager.Container, "CarpetsState", "Εργαλεία", TileItemSize.Small, System.Drawing.Color.ForestGreen, CoreResources.Tiles.Excel, "Κατάσταση χαλιών") With {.Enabled = True}
			End If
			Return _tile_CarpetStatus
		End Get
	End Property
	''' <summary>
	''' Key "Status" builds a new pg_Status.
	''' </summary>
	Public ReadOnly Property tile_Status As Tile
		Get
			If _tile_Status Is Nothing Then
				_tile_Status = New ModuleTile(UiHelper.Manager.Container, "Status", "Εργαλεία", TileItemSize.Small, System.Drawing.Color.ForestGreen, CoreResources.Tiles.Excel, "Status") With {.Enabled = True}
			End If
			Return _tile_Status
		End Get
	End Property
	''' <summary>
	''' Key "Campains" builds an IndexPage with SmsCampainHelper instead of using FindIndex.
	''' </summary>
	Public ReadOnly Property tile_Campains As Tile
		Get
			If _tile_Campains Is Nothing Then
				_tile_Campains = New ModuleTile(UiHelper.Manager.Container, "Campains", "Εργαλεία", TileItemSize.Wide, System.Drawing.Color.Tomato, CoreResources.Tiles.Campains, "Καμπάνιες", "Δημιουργήστε καμπάνιες μηνυμάτων", "", True, Nothing)
			End If
			Return _tile_Campains
		End Get
	End Property
	Public ReadOnly Property tile_Tools As Tile
		Get
			If _tile_Tools Is Nothing Then
				_tile_Tools = New ModuleTile(UiHelper.Manager.Container, "Tools", "Εργαλεία", TileItemSize.Medium, System.Drawing.Color.Plum, CoreResources.Tiles.Settings, "Εργαλεία")
			End If
			Return _tile_Tools
		End Get
	End Property
	''' <summary>
	''' Key "UltraMobile" is routed to InitUltraMobileDocs, which opens the Sqlite index page.
	''' </summary>
	Public ReadOnly Property tile_UltraMobile As Tile
		Get
			If _tile_UltraMobile Is Nothing Then
				_tile_UltraMobile = New ModuleTile(UiHelper.Manager.Container, "UltraMobile", "Εργαλεία", TileItemSize.Medium, System.Drawing.Color.FromArgb(132, 117, 69), CoreResources.Tiles.UltraMobile, "Διακίνηση", "Εισαγωγή παραστατικών από Ultra Mobile", Nothing, False, Nothing)
			End If
			Return _tile_UltraMobile
		End Get
	End Property
	''' <summary>
	''' Key "Production" is routed to InitUltraMobile, which opens the pg_UltraMobile page.
	''' </summary>
	Public ReadOnly Property tile_Production As Tile
		Get
			If _tile_Production Is Nothing Then
				_tile_Production = New ModuleTile(UiHelper.Manager.Container, "Production", "Εργαλεία", TileItemSize.Medium, System.Drawing.Color.FromArgb(81, 92, 107), CoreResources.Tiles.Production, "Παραγωγή", "", Nothing, False, Nothing)
			End If
			Return _tile_Production
		End Get
	End Property
	'''<summary>
	''' Κάνει activate το επιλεγμένη οθόνη
	'''</summary>
	Private Sub MainScreen_Click(sender As Object, e As TileClickEventArgs) Handles Me.Click
		' Declared outside the Try so that both Catch and Finally can close the overlay.
		Dim splash As IOverlaySplashScreenHandle = Nothing


		' This cast sits outside the Try, so a clicked tile that is not a ModuleTile throws here
		' with no splash shown.
		Dim moduleTile = CType(e.Tile, ModuleTile)
		' Only the first click builds the target; once ActivationTarget is set, this handler does
		' nothing for that tile.
		If Object.Equals((CType(e.Tile, ModuleTile)).ActivationTarget, Nothing) Then
			Try
				' The overlay covers the manager's container control while the target page is
				' built.
				splash = SplashScreenManager.ShowOverlayForm(UiHelper.Manager.ContainerControl)
				Select Case moduleTile.Name
					Case "CallCenter"
						moduleTile.ActivationTarget = New CallCenter
					Case "ControlPanel"
						moduleTile.ActivationTarget = New ControlPanel
					Case "Reports"
						moduleTile.ActivationTarget = New dx_tc_Reports()
					Case "Receipts"
						moduleTile.ActivationTarget = SearchReceipt
					Case "Messures"
						moduleTile.ActivationTarget = SearchCarpet
					Case "Routes"
						moduleTile.ActivationTarget = New tc_RoutesByDate
					Case "Indexes"
						moduleTile.ActivationTarget = New IndexesScreen With {.Caption = "NortaVan", .Subtitle = "Ευρετήρια"}
					Case "CustomerIndex"
						moduleTile.ActivationTarget = IndexPages.FindIndex(dbHelper.ClassInfos("Customer"), True, True)
					Case "AppsIndex"
						moduleTile.ActivationTarget = IndexPages.FindIndex(dbHelper.ClassInfos("Appointment"), True, True)
					Case "InvoicesIndex"
						moduleTile.ActivationTarget = IndexPages.FindIndex(dbHelper.ClassInfos("Invoice"), True, True)
					Case "MsgIndex"
						moduleTile.ActivationTarget = IndexPages.FindIndex(dbHelper.ClassInfos("Message"), True, True)
					Case "Campains"
						moduleTile.ActivationTarget = New IndexPage(Manager, dbHelper.ClassInfos(GetType(SmsCampain)), GetType(NortaVan.UI.Controls.Helpers.Indexes.SmsCampainHelper), True, True)
					Case "Production"
						' These two cases set the tile's target inside the helper methods rather
						' than here.
						InitUltraMobile(e)
					Case "UltraMobile"
						InitUltraMobileDocs(e)
					Case "Assignments"
						moduleTile.ActivationTarget = IndexPages.FindIndex(dbHelper.ClassInfos("Assignment"), True, True)
					Case "CarpetIndex"
						moduleTile.ActivationTarget = IndexPages.FindIndex(dbHelper.ClassInfos("Carpet"), True, True)
					Case "Statistics"
						moduleTile.ActivationTarget = IndexPages.FindIndex(dbHelper.ClassInfos("Dashboard"), True, True)
					Case "Messurements"
						moduleTile.ActivationTarget = SearchCarpet
					Case "Placement"
						moduleTile.ActivationTarget = CarpetPlacement
					Case "CustomerService"
						moduleTile.ActivationTarget = New CustomerService

					Case "Tools"
						moduleTile.ActivationTarget = New ToolsScreen
					Case "RalvoRix"
						' Both RalvoRix pages are looked up by name in the view's containers, so
						' they must already be registered there.
						moduleTile.ActivationTarget = UiHelper.View.ContentContainers("RalvoRix")
					Case "RalvoRixSettings"
						moduleTile.ActivationTarget = UiHelper.View.ContentContainers("RalvoRixSettings")

					Case "Tables"
						moduleTile.ActivationTarget = New TableCategories
						With CType(moduleTile.ActivationTarget, TableCategories)
							.Subtitle = "Κατηγορίες πινάκων υποδομής"
							.Properties.ShowGroupText = DevExpress.Utils.DefaultBoolean.True
							.Properties.ShowText = DevExpress.Utils.DefaultBoolean.True
							.Properties.ItemCheckMode = TileItemCheckMode.None
							.Properties.AllowDrag = DevExpress.Utils.DefaultBoolean.False
						End With

					Case "Account"
						moduleTile.ActivationTarget = LicensePage
					Case "Excel"
						moduleTile.ActivationTarget = IndexPages.FindIndex(dbHelper.ClassInfos("Excel"), True, True)
					Case "Status"
						moduleTile.ActivationTarget = New pg_Status()
					Case "Word"
						moduleTile.ActivationTarget = IndexPages.FindIndex(dbHelper.ClassInfos("Word"), True, True)
					Case "Themes"
						moduleTile.ActivationTarget = SharedContainers.ThemesPage
					Case "VersionHistory"
						moduleTile.ActivationTarget = SharedContainers.VersionHistory
					Case "CarpetsState"
						moduleTile.ActivationTarget = SharedContainers.CarpetState
					' An unknown key leaves without a target; Exit Sub inside Try still runs
					' Finally, so the splash is closed.
					Case Else
						Exit Sub
				End Select
				' Every target built above is parented to this screen.
				moduleTile.ActivationTarget.Parent = Me

			Catch ex As Exception
				SplashScreenManager.CloseOverlayForm(splash)
				' Load failures are reported with a caption rather than rethrown, so the click
				' ends with the tile still having no target.
				SendError("Φόρτωση εφαρμογής", ex)
			Finally
				SplashScreenManager.CloseOverlayForm(splash)
			End Try

		End If

	End Sub


	''' <summary>
	''' Looks up the page by the name "UltraMobile" and creates, registers and parents it only when
	''' no page is found.
	''' </summary>
	Private Sub InitUltraMobile(e As TileClickEventArgs)

		Dim oDocIndex As pg_UltraMobile = UiHelper.View.ContentContainers("UltraMobile")
		If Object.Equals(UiHelper.View.ContentContainers("UltraMobile"), Nothing) Then
			oDocIndex = New NortaVan.UI.Controls.pg_UltraMobile
			UiHelper.View.ContentContainers.Add(oDocIndex)
			oDocIndex.Parent = Me
			' The tile target is set only when the page is newly created here.
			CType(e.Tile, Tile).ActivationTarget = oDocIndex

		End If
		' Data is reloaded on every call, whether the page was found or just created, starting
		' from DateTime.MinValue.
		oDocIndex.LoadData(DateTime.MinValue, Nothing, False)

	End Sub
	''' <summary>
	''' Resolves the Sqlite index page by class type and parents it to this screen, only while the
	''' tile has no target.
	''' </summary>
	Private Sub InitUltraMobileDocs(e As TileClickEventArgs)

		Dim myIndex As oIndex = UiHelper.View.ContentContainers("Sqlite")
		Dim myTile As Tile = CType(e.Tile, Tile)
		If Object.Equals(myTile.ActivationTarget, Nothing) Then
			myTile.ActivationTarget = IndexPages.FindIndex(dbHelper.ClassInfos(GetType(NortaVan.Data.PersistentObjects.Model.Sqlite)), True, True)
			myTile.ActivationTarget.Parent = Me

		End If
	End Sub


	Private Sub InitializeComponent()
		CType(Me, ISupportInitialize).BeginInit()

		ExcludeFromSearch = True
		Properties.IndentBetweenGroups = 28
		CType(Me, ISupportInitialize).EndInit()


	End Sub


	''' <summary>
	''' Clearing the current user before switching means the next screen starts with no user signed
	''' in.
	''' </summary>
	Private Sub CarpetCleaningScreen_ButtonClick(sender As Object, e As ButtonEventArgs) Handles Me.ButtonClick
		dbHelper.Defaults.CurrentUser = Nothing

		Dim nPage = SharedContainers.LoginScreen

		Dim myLogin As uc_Login = CType(nPage.Document.Control, uc_Login)

		' Shows the shared login screen in place of this one.
		UiHelper.View.ActivateContainer(SharedContainers.LoginScreen)
	End Sub
End Class
