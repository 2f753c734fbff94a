' Checks the licence helper against the Babel licensing service. An unknown activation code is
' refused with error 401, and after a reset no licence is loaded, so the type is Unknown and
' features report unlicensed.
Imports Babel.Licensing.Service
Imports NortaVan.Core.Licensing
Imports Xunit

Public Class LicensingTests

    <Fact>
    Public Async Function Activate_IsRefusedByTheServer() As Task
        Dim refused = Await Assert.ThrowsAsync(Of ServiceException)(Function() LicenseHelper.Activate("AAAA-BBBB-CCCC-DDDD"))
        Assert.Equal(401, CInt(refused.ErrorCode))
    End Function

    <Fact>
    Public Sub License_ReportsUnlicensedAndNoFeature()
        LicenseHelper.ResetLicense()

        Assert.Null(LicenseHelper.License)
        Assert.NotNull(LicenseHelper.LicenseException)
        Assert.Equal(LicenseType.Unknown, LicenseHelper.Type)
        Assert.False(LicenseHelper.IsFeatureLicensed("Routes"))
    End Sub

End Class
