Imports NortaVan.Data.BaseObjects

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A fresh SQLite business database per test, chosen and connected as the profile screen does.
''' </summary>
Public Module Db

    Public Function NewProfile(Optional provider As dbFormat = dbFormat.SQLite) As dbProfile
        Dim folder = Path.Combine(Path.GetTempPath(), "NortaVanDataLayerTests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Dim profile As New dbProfile(New Session()) With {
            .Description = "Test", .ServerName = "(local)", .Security = True,
            .CheckOnStartUp = True, .UseThreadSafe = False}
        profile.dbProvider = provider
        profile.Database = If(provider = dbFormat.SQLite, Path.Combine(folder, "Business.db"), "NortaVanTest" & Guid.NewGuid.ToString("N").Substring(0, 8))
        profile.dbLogMode = LogMode.Full
        profile.dbOptimisticLocking = True
        Environment.SetEnvironmentVariable("NORTAVAN_SQLSERVER_FOLDER", folder)
        Return profile
    End Function

    Public Function Connect(Optional provider As dbFormat = dbFormat.SQLite) As dbProfile
        Dim profile = NewProfile(provider)
        ' The database itself exists (an empty file, as a new SQLite database is; a SQL Server database is a
        ' SQLite file named after it in NORTAVAN_SQLSERVER_FOLDER); Connect makes its tables.
        Dim file = If(provider = dbFormat.SQLite, profile.Database, Path.Combine(Environment.GetEnvironmentVariable("NORTAVAN_SQLSERVER_FOLDER"), profile.Database & ".sqlite"))
        IO.File.Create(file).Dispose()
        Assert.True(NortaVan.Data.PersistentObjects.dbHelper.Connect(profile))
        ' Signed in as the Admin user that CheckForDefaults made.
        NortaVan.Data.Controler.dbHelper.Defaults.CurrentUser = NortaVan.Data.PersistentObjects.dbHelper.Session.GetObjectByKey(Of User)(Guid.Empty)
        Return profile
    End Function

    ''' <summary>A unit of work as the screens take it, signed in as the current user.</summary>
    Public Function NewUnitOfWork() As oUnitOfWork
        Return NortaVan.Data.Controler.dbHelper.NewUnitOfWork
    End Function

End Module
