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

End Class
