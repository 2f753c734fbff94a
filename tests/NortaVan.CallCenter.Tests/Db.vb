<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A fresh SQLite business database per test, connected as the profile screen does, and the call centre that a
''' screen creates on its button panel for the VoIP account of the device.
''' </summary>
Public Module Db

    Public Sub Connect()
        Dim folder = Path.Combine(Path.GetTempPath(), "NortaVanCallCenterTests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Dim profile As New dbProfile(New Session()) With {
            .Description = "Test", .ServerName = "(local)", .Security = True,
            .CheckOnStartUp = True, .UseThreadSafe = False}
        profile.dbProvider = dbFormat.SQLite
        profile.Database = Path.Combine(folder, "Business.db")
        profile.dbLogMode = LogMode.Full
        profile.dbOptimisticLocking = True
        IO.File.Create(profile.Database).Dispose()
        Assert.True(NortaVan.Data.PersistentObjects.dbHelper.Connect(profile))
        NortaVan.Data.Controler.dbHelper.Defaults.CurrentUser = NortaVan.Data.PersistentObjects.dbHelper.Session.GetObjectByKey(Of User)(Guid.Empty)
    End Sub

    Public Function NewUnitOfWork() As oUnitOfWork
        Return NortaVan.Data.Controler.dbHelper.NewUnitOfWork
    End Function

    ''' <summary>A saved VoIP account with the settings a SIP account is given on the settings screen.</summary>
    Public Function NewAccount(uow As oUnitOfWork, Rights As String) As VoipAccount
        Dim account As New VoipAccount(uow) With {
            .AuthorizationName = "201", .Password = "secret", .SipProxy = "127.0.0.1", .OutBoundProxy = "127.0.0.1",
            .Port = 5060, .SourceIP = "127.0.0.1", .SourcePort = 5060, .RTPxPort = 7000, .Lines = 2,
            .AutoRegister = True, .Rights = Rights}
        uow.CommitChanges()
        Return account
    End Function

    Public Function NewCallCenter(account As VoipAccount, IsLicensed As Boolean) As NortaVan.Services.CallCenter.CallCenter
        Dim panel As New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
        Return New NortaVan.Services.CallCenter.CallCenter(panel, account, New DevExpress.XtraGrid.GridControl, Guid.NewGuid, IsLicensed)
    End Function

End Module
