Imports DevExpress.XtraEditors.Repository

Public Class IndexTests

    <Fact>
    Public Sub IndexPage_ListsTheClassRecordsWithColumnsByTheirRoles()
        Db.Connect()
        TwoPartTables.Install()
        Using uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            Dim a As New Item(uow) With {.DESCRIPTION = "Wash", .Price = 12.5D}
            Dim b As New Item(uow) With {.DESCRIPTION = "Dry", .Price = 3D}
            uow.CommitChanges()
        End Using
        Dim info = NortaVan.Data.PersistentObjects.dbHelper.Session.GetClassInfo(GetType(Item))
        Dim page As New IndexPage(UIHelper.Manager, info, Nothing, False, False)
        Dim index = page.IndexControl
        index.InitCollection(0)
        Dim rows = CType(index.Datasource, ICollection).Cast(Of Item)().Select(Function(i) i.DESCRIPTION).ToList()
        Assert.Contains("Wash", rows)
        Assert.Contains("Dry", rows)
        Assert.Equal("c2", index.GridView.Columns("Price").DisplayFormat.FormatString)
        Assert.IsType(Of RepositoryItemGridLookUpEdit)(index.GridView.Columns("Unit").ColumnEdit)
    End Sub

End Class
