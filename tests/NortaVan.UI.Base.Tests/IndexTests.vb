Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Public Class IndexTests

    ''' <summary>
    ''' The index layout of a table as the layout server hands it out (the columns of the class), kept where 002's
    ''' grid helpers look for it first, so that no download is tried.
    ''' </summary>
    Private Shared Sub ShipIndexLayout(Of T)(table As String)
        Dim file As New FileInfo(String.Format("{0}\Layouts\Views\Indexes\idx_{1}.xml", Application.StartupPath, table))
        file.Directory.Create()
        Using form As New Form(), grid As New GridControl()
            Dim view As New GridView()
            grid.MainView = view
            form.Controls.Add(grid)
            grid.DataSource = New XPCollection(Of T)(NortaVan.Data.PersistentObjects.dbHelper.Session)
            grid.ForceInitialize()
            view.SaveLayoutToXml(file.FullName)
        End Using
    End Sub

    <Fact>
    Public Sub IndexPage_ListsTheClassRecordsWithColumnsByTheirRoles()
        Db.Connect()
        ShipIndexLayout(Of Item)("Items")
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
        ' oColumnRole(Currency) on Price; an enum member without a role gets a lookup of its values.
        Assert.Equal("c2", index.GridView.Columns("Price").DisplayFormat.FormatString)
        Assert.IsType(Of RepositoryItemGridLookUpEdit)(index.GridView.Columns("Unit").ColumnEdit)
    End Sub

End Class
