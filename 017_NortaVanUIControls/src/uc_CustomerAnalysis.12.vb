Partial Public Class uc_CustomerAnalysis

    Inherits NortaVan.UI.BaseObjects.oFlyoutPanelControlBase

    ''' <summary>
    ''' Values differ from CustomerDetails.View: Carpets is 0 here, Apps there.
    ''' </summary>
    Public Enum View As Short

        Carpets
        Apps
        Balance
        Calls
        Messages
        Notes
        Addresses
        RelatedCustomers

    End Enum

    ''' <summary>
    ''' The tab group's buttons by their Tag (dx_pg_Main_ButtonClick): 0 closes, 1 reloads, 2 prints, 3 adds.
    ''' </summary>
    Public Enum Category As Short
        [Exit]
        Refresh
        Print
        Add
    End Enum
End Class
