' Writes a customer from the Orbit model and a contact from the AlbeMex model into a new SQLite
' file. It then opens the file through a new data layer with SchemaAlreadyExists and reads both
' back by key and by query. The temporary file is removed in Finally.
Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports NortaVan.Data.AlbeMex.Model
Imports NortaVan.Data.Orbit.Model
Imports Xunit

Public Class LegacyModelsTests

    <Fact>
    Public Sub LegacyRows_AreStoredInSqlite_AndReadBackInANewSession()
        Dim dbFile = Path.Combine(Path.GetTempPath(), "nortavan-legacy-" & Guid.NewGuid().ToString("N") & ".sqlite")
        Dim connectionString = SQLiteConnectionProvider.GetConnectionString(dbFile)
        Dim pelCode As Integer
        Dim contactId As Guid
        Try

            ' An Orbit customer and an AlbeMex contact saved as the old programs wrote them.
            Using uow As New UnitOfWork(XpoDefault.GetDataLayer(connectionString, AutoCreateOption.DatabaseAndSchema))
                Dim customer As New Pelates(uow) With {.PelName = "Papadopoulos Giorgos", .PelAddr = "Egnatias 12", .Latitude = 40.6401D}
                Dim contact As New CNT(uow) With {.CNT_CODE = "C-0042", .CNT_GRNAME = "Kalliopi Ioannou", .CNT_ACTIVE = True, .CNT_DISCPRC = 12.5D}
                uow.CommitChanges()
                ' PelCode is read only after the commit, which is when the key is assigned.
                pelCode = customer.PelCode
                contactId = contact.CNT_ID
            End Using
            Assert.True(pelCode > 0)
            Assert.NotEqual(Guid.Empty, contactId)

            ' A new layer and session over the same file: the objects come from the rows, not from memory.
            Using uow As New UnitOfWork(XpoDefault.GetDataLayer(connectionString, AutoCreateOption.SchemaAlreadyExists))
                Dim customer = uow.GetObjectByKey(Of Pelates)(pelCode)
                Assert.Equal("Papadopoulos Giorgos", customer.PelName)
                Assert.Equal(40.6401D, customer.Latitude)
                ' OID is derived from PelCode padded to eight digits; for example, 5 gives
                ' 00000005-0000-0000-0000-000000000000.
                Assert.Equal(pelCode.ToString("00000000") & "-0000-0000-0000-000000000000", customer.OID)
                ' A query for the same row returns the instance already loaded in this unit of
                ' work.
                Assert.Same(customer, New XPQuery(Of Pelates)(uow).Single(Function(p) p.PelAddr = "Egnatias 12"))

                Dim contact = uow.GetObjectByKey(Of CNT)(contactId)
                Assert.Equal("Kalliopi Ioannou", contact.CNT_GRNAME)
                Assert.True(contact.CNT_ACTIVE)
                Assert.Equal(12.5D, contact.CNT_DISCPRC)
                Assert.Same(contact, (From c In New XPQuery(Of CNT)(uow) Where c.CNT_CODE = "C-0042").Single())
            End Using
        Finally
            File.Delete(dbFile)
        End Try
    End Sub

End Class
