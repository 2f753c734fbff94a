' Serves raster map tiles over HTTP to a DevExpress map from a tile server whose host is read from
' the current device's company settings. The provider owns a spherical Mercator projection and
' builds the tile source. The tile source keeps a back-reference to the provider and reads Server
' and Kind for every tile URL, so a Kind set after construction affects only tiles requested
' later.
Imports DevExpress.Map
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraMap
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports Spreadsheet = DevExpress.Spreadsheet
Imports NortaVan.Data.Controler
Imports Model = NortaVan.Data.PersistentObjects.Model


Partial Public Class MapTilerDataProvider
    Inherits MapDataProviderBase

	Private ReadOnly projection_Renamed As SphericalMercatorProjection
	
	Private _server As String

	''' <summary>The map style, one of the server's styles.</summary>
	Public Property Kind As NortaVan.Core.General.MapTilerTilesKind

	Public ReadOnly Property Server As String
		Get
			Return _server
		End Get

	End Property

	Public Sub New()

		Me.projection_Renamed = New SphericalMercatorProjection()

		' DirectCast throws if CurrentDevice is not a Model.Device. The path is read once here, so
		' later edits to the company setting are not seen by this instance.
		_server = DirectCast(dbHelper.Defaults.CurrentDevice, Model.Device).Branch.Company.GIS_TileServerPath


		' Created after _server is set, because the tile source builds its URLs from Server.
		Me.TileSource = New MapTilerTilesSource(Me)
	End Sub

    Public Overrides ReadOnly Property Projection() As ProjectionBase
        Get
            Return Me.projection_Renamed
        End Get
    End Property

    Public Overrides Function GetMapSizeInPixels(ByVal zoomLevel As Double) As MapSize
        Dim side As Double = MapTilerTilesSource.CalculateTotalImageSize(zoomLevel)
        Return New MapSize(side, side)
    End Function

    Protected Overrides ReadOnly Property BaseSizeInPixels() As Size
        Get
            Return New Size(Convert.ToInt32(512), Convert.ToInt32(512))
        End Get
    End Property

End Class


Partial Public Class MapTilerTilesSource
    Inherits MapTileSourceBase

	Public Const tileSize As Integer = 256
	Public Const maxZoomLevel As Integer = 19
	Private directoryPath As String

	Private Provider As MapTilerDataProvider
	''' <summary>
	''' Below zoom 1 the size is linear and meets the power formula at 1. Zoom 0.5 gives 0.5*256*2 =
	''' 256, zoom 1 gives 2*256 = 512 and zoom 3 gives 8*256 = 2048 pixels per side.
	''' </summary>
	Friend Shared Function CalculateTotalImageSize(ByVal zoomLevel As Double) As Double
		If zoomLevel < 1 Then
			Return zoomLevel * MapTilerTilesSource.tileSize * 2
		Else
			Return Math.Pow(2, zoomLevel) * MapTilerTilesSource.tileSize
		End If
	End Function

	Private Styles As String()

	Public Sub New(Provider As MapTilerDataProvider)
		MyBase.New(tileSize, tileSize)
		Me.Provider = Provider
		Styles = [Enum].GetNames(GetType(NortaVan.Core.General.MapTilerTilesKind))
	End Sub

	Private ReadOnly Property KindPath As String
		Get
			' Enum.GetNames orders names by value, so indexing by Kind finds the matching name
			' only while the enum values run 0, 1, 2 without gaps.
			Return Styles.ToList()(Provider.Kind)
		End Get
	End Property

	Public Overrides Function GetTileByZoomLevel(ByVal zoomLevel As Integer, ByVal tilePositionX As Integer, ByVal tilePositionY As Integer) As Uri
		If zoomLevel > maxZoomLevel Then
			Return Nothing
		End If
		Return New Uri(String.Format("http://{0}/api/maps/{1}/{2}/{3}/{4}.png", Provider.Server, KindPath, zoomLevel, tilePositionX, tilePositionY))
	End Function


End Class
