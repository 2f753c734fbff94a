' Runs the migration wizard helper against legacy databases on this machine's SQL Server and
' checks the rows that reach the NortaVan target. Each test first calls Wizard.NewServerFolder,
' then fills a source through the legacy model, migrates named tables, and reads the target in a
' new unit of work. Legacy integer ids are checked under the Guid form that Key builds.
Imports NortaVan.Data.AlbeMex.Model
Imports NortaVan.Data.Orbit.Model
Imports NortaVan.Data.PersistentObjects.Model

Public Class MigrationTests

    ''' <summary>The key that the migration gives a legacy integer id in the target.</summary>
    Private Shared Function Key(id As Integer) As Guid
        ' Id 3 gives 00000003-0000-0000-0000-000000000000.
        Return New Guid($"{id:00000000}-0000-0000-0000-000000000000")
    End Function

    Private Shared Function TargetDatabase() As UnitOfWork
        ' The target must already have its schema; nothing is created here.
        Return New UnitOfWork(XpoDefault.GetDataLayer(DevExpress.Xpo.DB.MSSqlConnectionProvider.GetConnectionString(Environment.MachineName, "NortaVan"), DevExpress.Xpo.DB.AutoCreateOption.SchemaAlreadyExists))
    End Function

    Private Shared Function NewPelates(uow As UnitOfWork, name As String) As Pelates
        ' Every text field is given a value, empty or not, rather than left unset.
        Return New Pelates(uow) With {.PelName = name, .PelEpag = "", .PelAddr = "Egnatias 12", .PelTk = 54630, .PelMap = "", .PelAfm = "",
            .PelDoy = "", .PelTel1 = "2310000000", .PelTel2 = "", .PelTel3 = "", .PelFax = "", .PelDrSxol = "", .PelSxolia = "", .PelEmail = "",
            .PelPlace = 3, .DealerID = 0, .LastUpdate = #3/1/2024#}
    End Function

    <Fact>
    Public Sub OrbitSource_IsReadAsOrbit_AndMigratesIntoANewTarget()
        Wizard.NewServerFolder()
        Using uow = Wizard.LegacyDatabase("OrbitSource")
            ' The trailing spaces in the name are checked below, where the migrated description
            ' has them trimmed.
            Dim carpetType As New Types(uow) With {.TyName = "Χαλί μάλλινο   ", .TyMonad = 3}
            NewPelates(uow, "Papadopoulos Giorgos")
            uow.CommitChanges()
        End Using

        Using wizard As New Wizard("OrbitSource", "NortaVan")
            ' The grid lists the source tables in this order, one row each.
            Assert.Equal({"Types", "Pelates"}, wizard.Rows().Select(Function(r) r.ID))
            ' The Orbit tables make the form pick OrbitSchema.
            Assert.IsType(Of OrbitSchema)(wizard.Form.Schema)
            Assert.Equal(1, wizard.Migrate("Types").Inserted)
            Assert.Equal(1, wizard.Migrate("Pelates").Inserted)
        End Using

        Using uow = TargetDatabase()
            Assert.Equal("Χαλί μάλλινο", uow.GetObjectByKey(Of Categorie)(Key(1)).DESCRIPTION)
            Dim customer = uow.GetObjectByKey(Of Customer)(Key(1))
            Assert.Equal("Papadopoulos Giorgos", customer.LastName)
            Assert.Equal("2310000000", customer.HomePhone)
            ' Place 3 was not migrated: the customer gets a disabled stand-in region under its key.
            Assert.Equal(Key(3), customer.Region.OID)
            Assert.False(customer.Region.ENABLED)
        End Using
    End Sub

    <Fact>
    Public Sub AlbeMexSource_WithACntTable_IsReadAsAlbeMex_AndMigratesIntoANewTarget()
        Wizard.NewServerFolder()
        Dim contactId As Guid
        Using uow = Wizard.LegacyDatabase("AlbeMexSource")
            Dim profession As New PRFS(uow) With {.PRFS_GRDESC = "Εκπαιδευτικός"}
            Dim contact As New CNT(uow) With {.CNT_CODE = "C-0042", .CNT_GRNAME = "Kalliopi Ioannou", .CNT_LAST_NAME = "Ioannou",
                .CNT_FIRST_NAME = "Kalliopi", .CNT_ACTIVE = True, .CNT_DISCPRC = 12.5D, .ENTS_ID = 1, .CNT_GL = "22.94,40.64", .CNT_CD = #2/1/2020#}
            uow.CommitChanges()
            ' The profession's id is read after the first commit, then stored on the contact and
            ' committed again.
            contact.PRFS_ID = profession.PRFS_ID
            uow.CommitChanges()
            contactId = contact.CNT_ID
        End Using

        Using wizard As New Wizard("AlbeMexSource", "NortaVan")
            ' The profession is migrated before the contact, so the customer's Profession
            ' reference can find it.
            Assert.Equal(1, wizard.Migrate("PRFS").Inserted)
            ' A source with a CNT table makes the form pick UltraSchema.
            Assert.IsType(Of UltraSchema)(wizard.Form.Schema)
            Assert.Equal(1, wizard.Migrate("CNT").Inserted)
        End Using

        Using uow = TargetDatabase()
            Dim customer = uow.GetObjectByKey(Of Customer)(contactId)
            Assert.Equal("Ioannou", customer.LastName)
            Assert.Equal("Kalliopi", customer.FirstName)
            Assert.Equal("Εκπαιδευτικός", customer.Profession.DESCRIPTION)
            Assert.Equal("40.64", customer.Lat)
            Assert.Equal("22.94", customer.Lon)
        End Using
    End Sub

    <Fact>
    Public Sub YearFilter_MigratesOnlyTheChosenYears()
        Wizard.NewServerFolder()
        Using uow = Wizard.LegacyDatabase("OrbitSource")
            Dim carpetType As New Types(uow) With {.TyName = "Χαλί", .TyMonad = 1}
            Dim customer = NewPelates(uow, "Papadopoulos Giorgos")
            uow.CommitChanges()
            ' Two orders with the same code, one in 2023 and one in 2024, so only the year can
            ' tell them apart.
            For Each day In {#11/20/2023#, #1/15/2024#}
                Dim order As New Orders(uow) With {.OrdCDate = day, .OrdCode = 42, .OrdPelat = customer.PelCode, .OrdType = carpetType.TyCode,
                    .OrdCDeltio = "7", .OrdCRafi = "", .OrdSxolia = "", .OrdESxolia = ""}
            Next
            uow.UpdateSchema(GetType(Episkeyi))
            uow.CommitChanges()
        End Using

        Using wizard As New Wizard("OrbitSource", "NortaVan")
            ' The year filter is a wizard setting; Wizard.Dispose clears it again for the next
            ' test.
            Wizard.Settings()("Years") = "2024"
            Dim row = wizard.Migrate("Orders")
            ' Only the 2024 order counts as a source row, and it is the one inserted.
            Assert.Equal(1, row.Rows)
            Assert.Equal(1, row.Inserted)
        End Using

        Using uow = TargetDatabase()
            ' The carpet key is the year followed by the order code in eight digits, so 2024 and
            ' 42 give 202400000042.
            Assert.NotNull(uow.GetObjectByKey(Of Carpet)(202400000042L))
            Assert.Null(uow.GetObjectByKey(Of Carpet)(202300000042L))
        End Using
    End Sub

    <Fact>
    Public Sub CleanBefore_EmptiesTheTargetTableFirst()
        Wizard.NewServerFolder()
        Using uow = Wizard.LegacyDatabase("OrbitSource")
            Dim carpetType As New Types(uow) With {.TyName = "Χαλί", .TyMonad = 1}
            uow.CommitChanges()
        End Using
        Using wizard As New Wizard("OrbitSource", "NortaVan")
            wizard.Migrate("Types")
        End Using
        Using uow = TargetDatabase()
            ' The migrated row is edited in the target so the next runs can show whether it was
            ' left alone or rewritten.
            uow.GetObjectByKey(Of Categorie)(Key(1)).DESCRIPTION = "Αλλαγμένο"
            uow.CommitChanges()
        End Using

        ' A second run finds the row and leaves it; with clean-before the table is emptied and the row migrated anew.
        Using wizard As New Wizard("OrbitSource", "NortaVan")
            ' The row already exists, so it is counted as Existing and the edit survives.
            Assert.Equal(1, wizard.Migrate("Types").Existing)
        End Using
        Using wizard As New Wizard("OrbitSource", "NortaVan")
            ' With cleanBefore, the table is emptied and the same row is inserted again.
            Assert.Equal(1, wizard.Migrate("Types", cleanBefore:=True).Inserted)
        End Using
        Using uow = TargetDatabase()
            ' The source description is back, replacing the edit.
            Assert.Equal("Χαλί", uow.GetObjectByKey(Of Categorie)(Key(1)).DESCRIPTION)
        End Using
    End Sub

End Class
