' Connects a new SQLite business database per test, then turns a stored customer into its
' Tables.Customer transfer object and writes it as JSON. The test checks that plain fields copy
' across and that references become their rows' OIDs. It also checks that the JSON round trip is
' lossless. Parallel runs are disabled for the assembly because the connection and the current
' user are shared state.
Imports System.IO
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class TablesTests

    ''' <summary>A new SQLite business database, connected as the profile screen does, signed in as Admin.</summary>
    Private Shared Sub Connect()
        ' A new folder per call keeps each test's database apart.
        Dim folder = Path.Combine(Path.GetTempPath(), "NortaVanDataModelsTests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Dim profile As New dbProfile(New Session()) With {.Description = "Test", .ServerName = "(local)", .Security = True,
                                                          .CheckOnStartUp = True, .UseThreadSafe = False}
        profile.dbProvider = dbFormat.SQLite
        profile.Database = Path.Combine(folder, "Business.db")
        ' An empty file is created at the database path before the connect call.
        File.Create(profile.Database).Dispose()
        Assert.True(PersistentObjects.dbHelper.Connect(profile))
        ' The current user is set to the User row whose key is Guid.Empty.
        Controler.dbHelper.Defaults.CurrentUser = PersistentObjects.dbHelper.Session.GetObjectByKey(Of PersistentObjects.Model.User)(Guid.Empty)
    End Sub

    <Fact>
    Public Sub StoredCustomer_BecomesItsDto_WithReferencesAsOids_AndGoesOutAsJson()
        Connect()
        Dim oid, regionOid As Guid
        Using uow = Controler.dbHelper.NewUnitOfWork
            Dim region As New PersistentObjects.Model.Region(uow) With {.DESCRIPTION = "Kalamaria"}
            Dim customer As New PersistentObjects.Model.Customer(uow) With {
                .LastName = "Papadopoulos", .FirstName = "Nikos", .Address = "Egnatias 12", .MobilePhone = "6944000000",
                .Title = TitleOfCourtesy.Mr, .Discount = 7.5D, .Region = region}
            uow.CommitChanges()
            oid = customer.OID : regionOid = region.OID
        End Using

        Using uow = Controler.dbHelper.NewUnitOfWork
            Dim dto As New Tables.Customer(uow.GetObjectByKey(Of PersistentObjects.Model.Customer)(oid))
            Assert.Equal(oid, dto.OID)
            ' The database is new, so the first customer's counter is 1.
            Assert.Equal(1L, dto.Counter)
            Assert.Equal({"Papadopoulos", "Nikos", "Egnatias 12", "6944000000"}, {dto.LastName, dto.FirstName, dto.Address, dto.MobilePhone})
            Assert.Equal(TitleOfCourtesy.Mr, dto.Title)
            Assert.Equal(7.5D, dto.Discount)
            ' References travel as the OIDs of their rows; one left unset points at the default row.
            Assert.Equal(regionOid, dto.Region)
            Assert.NotEqual(Guid.Empty, regionOid)
            ' The Floor reference was never set, so it carries Guid.Empty.
            Assert.Equal(Guid.Empty, dto.Floor)

            ' As the Web API writes it: the data-contract members only, references as Guid strings.
            Dim json = JObject.Parse(JsonConvert.SerializeObject(dto))
            Assert.Equal(oid, json("OID").ToObject(Of Guid))
            Assert.Equal(regionOid.ToString, json("Region").ToString)
            Assert.Equal("Papadopoulos", json("LastName").ToString)
            Assert.Equal(7.5D, json("Discount").ToObject(Of Decimal))
            ' A member with no value is written as an explicit JSON null, not left out.
            Assert.Equal(JTokenType.Null, json("Photo").Type)
            ' Deserialising and serialising again gives the same text, so nothing is lost in the
            ' round trip.
            Assert.Equal(JsonConvert.SerializeObject(dto), JsonConvert.SerializeObject(JsonConvert.DeserializeObject(Of Tables.Customer)(json.ToString)))
        End Using
    End Sub

End Class
