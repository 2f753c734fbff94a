''' <summary>
''' What a drag over the routes grid would do: the kind of the dragged row, "_To_", the kind of the row
''' under the mouse (uc_Routes.DragDropStatus, Helpers.Indexes.Carpet).
''' </summary>
Public Enum DragDropStatus As Short
    none
    Route_To_EmptyRow
    Route_To_SameRoute
    Route_To_OtherRoute
    Route_To_SameRouteDetails
    Route_To_OtherRouteDetails
    Route_To_ZeroRoute
    Route_To_ZeroRouteDetails
    RouteDetails_To_EmptyRow
    RouteDetails_To_SameRoute
    RouteDetails_To_OtherRoute
    RouteDetails_To_SameRouteDetails_SameRows
    RouteDetails_To_SameRouteDetails_OtherRows
    RouteDetails_To_OtherRouteDetails
    RouteDetails_To_ZeroRoute
    RouteDetails_To_ZeroRouteDetails
    ZeroRoute_To_EmptyRow
    ZeroRoute_To_Route
    ZeroRoute_To_RouteDetails
    ZeroRoute_To_ZeroRoute
    ZeroRoute_To_ZeroRouteDetails
    ZeroRouteDetails_To_Route
    ZeroRouteDetails_To_RouteDetails
    ZeroRouteDetails_To_ZeroRoute
    ZeroRouteDetails_To_ZeroRouteDetails
End Enum

''' <summary>The kind of a row of the routes grid (uc_Routes.BaseRowType).</summary>
Public Enum RowType As Short
    Unknown
    Route
    RouteDetails
    SameRouteDetails
    OtherRouteDetails
    ZeroRoute
    ZeroRouteDetails
End Enum
