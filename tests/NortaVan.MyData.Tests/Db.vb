' Connects the data helper to a new, empty SQLite file in a temporary folder of its own, using the
' options the profile screen saves, and then sets the default current user from that connected
' session.
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A fresh SQLite business database, chosen and connected as the profile screen does.
''' </summary>
Public Module Db

    Public Sub Connect()
        ' A new GUID per call keeps each caller's database apart.
        Dim folder = Path.Combine(Path.GetTempPath(), "NortaVanMyDataTests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Dim profile As New dbProfile(New Session()) With {.Description = "Test", .ServerName = "(local)", .Security = True, .CheckOnStartUp = True, .UseThreadSafe = False,
            .dbProvider = dbFormat.SQLite, .Database = Path.Combine(folder, "Business.db"), .dbLogMode = LogMode.Full, .dbOptimisticLocking = True}
        ' Dispose releases the file handle before Connect opens the file.
        IO.File.Create(profile.Database).Dispose()
        Assert.True(NortaVan.Data.PersistentObjects.dbHelper.Connect(profile))
        dbHelper.Defaults.CurrentUser = NortaVan.Data.PersistentObjects.dbHelper.Session.GetObjectByKey(Of NortaVan.Data.PersistentObjects.Model.User)(Guid.Empty)
    End Sub

End Module
