' Checks fixed parameters: VAT rates chosen by country code, status and day, returned as
' fractions, and the ports and hosts of the activation and route servers by index. An index past
' the end of the list throws.
Imports Xunit

Public Class ParamsHelperTests

    <Fact>
    Public Sub Vat_GivesTheRateOfTheCountryStatusAndDay()
        Assert.Equal(0.23D, NortaVan.Utils.Params.Helper.Vat(0, 0, #05/31/2016#))
        Assert.Equal(0.24D, NortaVan.Utils.Params.Helper.Vat(0, 2, #06/01/2016#))
        Assert.Equal(0.17D, NortaVan.Utils.Params.Helper.Vat(0, 3, #06/01/2016#))
        ' Status 1 gives a zero rate, checked on whatever day the test runs.
        Assert.Equal(0D, NortaVan.Utils.Params.Helper.Vat(0, 1, Date.Today))
        ' A rate, as the callers add it to 1 and multiply by it.
        Assert.Equal(0.19D, NortaVan.Utils.Params.Helper.Vat(1, 0, Date.Today))
    End Sub

    <Fact>
    Public Sub Servers_GiveTheActivationAndRoutePorts()
        Assert.Equal(5005, NortaVan.Utils.Params.Helper.ActivationServer(0).Port)
        Assert.Equal(5101, NortaVan.Utils.Params.Helper.RouteServer(1).Port)
        Assert.NotEqual(NortaVan.Utils.Params.Helper.RouteServer(0).Host, NortaVan.Utils.Params.Helper.RouteServer(1).Host)
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() NortaVan.Utils.Params.Helper.ActivationServer(2))
    End Sub

End Class
