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
End Class
