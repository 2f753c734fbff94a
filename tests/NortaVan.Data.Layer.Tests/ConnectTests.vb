''' <summary>
''' Checks that connecting a business database builds it and seeds it. Connecting a fresh SQLite
''' profile creates one enabled Admin user, a customer under the empty Guid and a Defaults row keyed
''' "Customers". The second test adds a profile to the shared dbProfiles collection and saves it
''' into Data\dbProfiles.db under the application's startup folder. It reads that profile back
''' through a separate Session and connects with it: the connection builds the tables in the empty
''' file, makes the profile the current one and lets a new unit of work find the Admin user.
''' </summary>
Public Class ConnectTests

    <Fact>
    Public Sub Connect_CreatesSchemaAndSeedsDefaultsAndAdmin()
        Db.Connect()
        Dim s = NortaVan.Data.PersistentObjects.dbHelper.Session
        Dim admin = New XPQuery(Of User)(s).Where(Function(u) u.Name = "Admin").ToList
        Assert.Single(admin)
        Assert.True(admin(0).Enabled)
        Assert.NotNull(s.GetObjectByKey(Of Customer)(Guid.Empty))
        Assert.NotNull(s.GetObjectByKey(Of NortaVan.Data.BaseObjects.Model.Defaults)("Customers"))
    End Sub

    <Fact>
    Public Sub Profile_IsKeptInDataDbProfilesAndConnectsWhenChosen()
        Dim profiles = NortaVan.Data.PersistentObjects.dbHelper.SharedCollections.dbProfiles
        Dim template = Db.NewProfile()
        IO.File.Create(template.Database).Dispose()
        Dim profile As New dbProfile(profiles.Session) With {.OID = Guid.NewGuid, .Position = profiles.Count, .Description = "Shop",
            .dbProvider = dbFormat.SQLite, .Database = template.Database, .Security = True, .CheckOnStartUp = True}
        profiles.Add(profile)
        profile.Save()

        ' Chosen again from the profiles file, as the start screen lists it.
        Dim file = Path.Combine(Windows.Forms.Application.StartupPath, "Data", "dbProfiles.db")
        Using reader As New Session() With {.ConnectionString = DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(file)}
            Dim chosen = reader.GetObjectByKey(Of dbProfile)(profile.OID)
            Assert.Equal(template.Database, chosen.Database)
            Assert.True(NortaVan.Data.PersistentObjects.dbHelper.Connect(chosen))
            Assert.Same(chosen, NortaVan.Data.Controler.dbHelper.Defaults.CurrentProfile)
            Assert.NotNull(NortaVan.Data.Controler.dbHelper.NewUnitOfWork.GetObjectByKey(Of User)(Guid.Empty))
        End Using
    End Sub

End Class
