Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Data.BaseObjects

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A fresh SQLite business database per test, connected as the profile screen does, and the tile shell's
''' document manager that the screens of 007 add themselves to (as frmBase gives it to UIHelper).
''' </summary>
Public Module Db

    Public Sub Connect()
        Dim folder = Path.Combine(Path.GetTempPath(), "NortaVanUIBaseTests", Guid.NewGuid.ToString("N"))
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
        Dim manager As New DocumentManager() With {.View = New WindowsUIView()}
        UIHelper.Manager = manager
    End Sub

End Module
