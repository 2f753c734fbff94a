' Sets up a route grid with nested appointment detail rows: the constructor hides detail tabs,
' enables dropping onto the grid, stores layout file paths in each view's Tag and hands the main
' view to a shared grid initializer.
Partial Public Class uc_Routes
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        dx_views_main.OptionsDetail.ShowDetailTabs = False
        ' Without this the grid control receives no drop events.
        dx_GridControl.AllowDrop = True
        Dim grid_layout As String = "Routes\Routes.xml"
        Dim det_layout As String = "Routes\Appointments.xml"
        dx_views_main.Tag = grid_layout
        dx_views_details.Tag = det_layout
        NortaVan.Utils.DevX.Grid.Initialize(dx_views_main, "Routes")
    End Sub

    ''' <summary>
    ''' Six drag-and-drop cases, each starting from a route or its detail rows.
    ''' </summary>
    Private AllowedStatus As DragDropStatus() = New DragDropStatus() {NortaVan.UI.Controls.DragDropStatus.Route_To_OtherRoute, NortaVan.UI.Controls.DragDropStatus.Route_To_OtherRouteDetails, NortaVan.UI.Controls.DragDropStatus.RouteDetails_To_SameRoute, NortaVan.UI.Controls.DragDropStatus.RouteDetails_To_SameRouteDetails_OtherRows, NortaVan.UI.Controls.DragDropStatus.RouteDetails_To_OtherRoute, NortaVan.UI.Controls.DragDropStatus.RouteDetails_To_OtherRouteDetails}

End Class
