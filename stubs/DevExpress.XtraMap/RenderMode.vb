' Stand-in for the map's render mode setting, stored by number in NortaVan's PC settings (020 PC.GIS_RenderMode).
Namespace DevExpress.XtraMap

    Public Enum RenderMode
        [Default] = 0
    End Enum

End Namespace
