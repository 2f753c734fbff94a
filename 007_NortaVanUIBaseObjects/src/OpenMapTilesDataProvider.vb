' Supplies DevExpress map tiles fetched by URL from a tile server configured on the current
' device's company, with the style chosen by the Kind property. OpenMapTilesDataProvider reads the
' server path once at construction, owns a spherical Mercator projection and creates an
' OpenMapTilesSource that points back to it. For each tile the source reads the provider's Server
' and Kind, maps Kind to an enum name and formats a /styles/ URL.
Imports DevExpress.Map
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraMap
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports Spreadsheet = DevExpress.Spreadsheet
Imports NortaVan.Data.Controler
Imports Model = NortaVan.Data.PersistentObjects.Model
Imports DevExpress.Map.Native

Partial Public Class OpenMapTilesDataProvider
    Inherits MapDataProviderBase

	Private ReadOnly projection_Renamed As SphericalMercatorProjection

	Private _server As String

	''' <summary>The map style, one of the server's styles.</summary>
	Public Property Kind As NortaVan.Core.General.OpenMapTilesKind

	Public ReadOnly Property Server As String
		Get
			Return _server
		End Get

	End Property

	Public Sub New()

		Me.projection_Renamed = New SphericalMercatorProjection()

		' Throws if the current device is not a Model.Device; read only here.
		_server = DirectCast(dbHelper.Defaults.CurrentDevice, Model.Device).Branch.Company.GIS_TileServerPath


		' Must follow the _server assignment, since tile URLs read Server.
		Me.TileSource = New OpenMapTilesSource(Me)
	End Sub

    Public Overrides ReadOnly Property Projection() As ProjectionBase
        Get
            Return Me.projection_Renamed
        End Get
    End Property

    Public Overrides Function GetMapSizeInPixels(ByVal zoomLevel As Double) As MapSize
        ' The map is square, so one computed side serves as both width and height.
        Dim side As Double = OpenMapTilesSource.CalculateTotalImageSize(zoomLevel)
        Return New MapSize(side, side)
    End Function

	Protected Overrides ReadOnly Property BaseSizeInPixels() As Size
        Get
            Return New Size(Convert.ToInt32(512), Convert.ToInt32(512))
        End Get
    End Property

End Class


Partial Public Class OpenMapTilesSource
    Inherits MapTileSourceBase

	Public Const tileSize As Integer = 256
	Public Const maxZoomLevel As Integer = 19
	Private directoryPath As String

	Private Provider As OpenMapTilesDataProvider

	''' <summary>
	''' At zoom 1 both branches give 512; at zoom 0.25 the linear branch gives 0.25*256*2 = 128.
	''' </summary>
	Friend Shared Function CalculateTotalImageSize(ByVal zoomLevel As Double) As Double
		If zoomLevel < 1 Then
			Return zoomLevel * tileSize * 2
		Else
			Return Math.Pow(2, zoomLevel) * tileSize
		End If
	End Function

	Private Styles As String()

	Public Sub New(Provider As OpenMapTilesDataProvider)
		MyBase.New(tileSize, tileSize)
		Me.Provider = Provider
		Styles = [Enum].GetNames(GetType(NortaVan.Core.General.OpenMapTilesKind))
	End Sub

	Private ReadOnly Property KindPath As String
		Get
			' A Kind past the last enum name falls back to the first style. With three names, Kind
			' 5 uses index 0.
			If Not (Provider.Kind < Styles.Count) Then
				Return Styles.ToList()(0)
			End If

			' Correct only while the enum values are 0, 1, 2 without gaps, since GetNames returns
			' names ordered by value.
			Return Styles.ToList()(Provider.Kind)

		End Get
	End Property


	Public Overrides Function GetTileByZoomLevel(ByVal zoomLevel As Integer, ByVal tilePositionX As Integer, ByVal tilePositionY As Integer) As Uri
		' Zooms above 19 produce no tile.
		If zoomLevel > maxZoomLevel Then
			Return Nothing
		End If
		Return New Uri(String.Format("http://{0}/styles/{1}/{2}/{3}/{4}.png", Provider.Server, KindPath, zoomLevel, tilePositionX, tilePositionY))
	End Function


End Class
