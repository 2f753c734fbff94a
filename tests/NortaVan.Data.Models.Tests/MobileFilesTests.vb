' Builds two SQLite device files through the mobile models, an UltraMobile appointment file and a
' MobilePoint handheld file. Each file is then opened as the program does, with no schema
' creation, and the test checks that keys, references, dates and decoded carpet numbers come back.
' Each file gets a unique temporary name and is deleted in Finally, even if an assert fails.
Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports NortaVan.Data.AlbeMex.Model
Imports NortaVan.Data.UltraMobile
Imports NortaVan.Data.UltraMobile.Model
Imports Xunit

Public Class MobileFilesTests

    <Fact>
    Public Sub UltraMobileFile_GivesAppointmentsWithCustomerAndIncomings_AndCarpetNumbersDecode()
        Dim dbFile = Path.Combine(Path.GetTempPath(), "nortavan-ultra-" & Guid.NewGuid().ToString("N") & ".db3")
        Dim connectionString = SQLiteConnectionProvider.GetConnectionString(dbFile)
        Dim appointmentId = Guid.NewGuid
        Try
            ' The device's file: one appointment of one customer, with two carpets taken in.
            Using uow As New UnitOfWork(XpoDefault.GetDataLayer(connectionString, AutoCreateOption.DatabaseAndSchema))
                Dim customer As New Model.Customer(uow) With {.OID = Guid.NewGuid, .LastName = "Ioannou", .Lat = "40.64"}
                ' DoDate is stored as a Long from Date.ToBinary, and it is restored below with
                ' DateTime.FromBinary.
                Dim app As New Appointment(uow) With {.OID = appointmentId, .Customer = customer, .DoDate = New Date(2026, 3, 2).ToBinary,
                                                      .Receipt = Guid.Empty.ToString, .Keeping = 1, .Number = 77}
                app.Incomings.Add(New Incoming(uow) With {.OID = Guid.NewGuid, .Carpet = 1234056789})
                app.Incomings.Add(New Incoming(uow) With {.OID = Guid.NewGuid, .Carpet = 2604000012, .Canceled = True})
                uow.CommitChanges()
            End Using

            ' As the importer opens an uploaded file: no schema change, every appointment read back.
            Dim read = Assert.Single(New mdbHelper(connectionString).FetchData.ToList)
            Assert.Equal(appointmentId, read.OID)
            Assert.Equal("Ioannou", read.Customer.LastName)
            Assert.Equal(New Date(2026, 3, 2), DateTime.FromBinary(read.DoDate))
            Assert.Equal(77, read.Number)
            ' Sorting by carpet number makes items(0) the smaller number, 1234056789.
            Dim items = read.Incomings.OrderBy(Function(x) x.Carpet).ToList
            Assert.Equal({1234056789L, 2604000012L}, items.Select(Function(x) x.Carpet))
            ' The back-reference resolves to the very same appointment object within the reading
            ' session.
            Assert.Same(read, items(0).Appointment)

            ' 001234056789: season 0012, collaborator 340, code 56789; leading zeros drop (040 gives "40").
            Assert.Equal({12S, 340S.ToString, 56789}, {CObj(items(0).Seazon), items(0).Collaborator, CObj(items(0).Code)})
            ' 2604000012 pads to 002604000012: season 0026 becomes 26, collaborator 040 becomes
            ' "40", and code 00012 becomes 12.
            Assert.Equal({26S, "40", 12}, {CObj(items(1).Seazon), items(1).Collaborator, CObj(items(1).Code)})
            Assert.True(items(1).Canceled)
        Finally
            File.Delete(dbFile)
        End Try
    End Sub

    <Fact>
    Public Sub MobilePointFile_GivesMeasuredCarpetsWithTheirShelf()
        Dim dbFile = Path.Combine(Path.GetTempPath(), "nortavan-mobilepoint-" & Guid.NewGuid().ToString("N") & ".db")
        Dim connectionString = SQLiteConnectionProvider.GetConnectionString(dbFile)
        Dim season = Guid.NewGuid
        Dim shelfId As Guid
        Try
            ' The handheld's file: a measured, packed carpet placed on a shelf.
            Using uow As New UnitOfWork(XpoDefault.GetDataLayer(connectionString, AutoCreateOption.DatabaseAndSchema))
                Dim shelf As New STGL(uow) With {.STGL_CODE = "A-03"}
                Dim carpet As New MobilePoint.MobileData.MBNC(uow) With {.MTRC_ID = New MTRC(uow), .SZ_ID = New SZ(uow), .MBNC_POSITION = shelf,
                                                  .MBNC_WIDTH = 1.7D, .MBNC_HEIGTH = 2.4D, .MBNC_PACKING = New Date(2026, 2, 20, 9, 30, 0)}
                ' The key is a composite of season, code and counter, and it is set after
                ' construction.
                carpet.OID = New MobilePoint.MobileData.CarpetID With {.SZN_ID = season, .TRNC_CODE = 26040012, .TRNC_COUNTER = 1}
                uow.CommitChanges()
                shelfId = shelf.STGL_ID
            End Using

            ' As the tools screen opens the file: its own session, no schema created or changed.
            Dim sess As New Session With {.ConnectionString = connectionString, .AutoCreateOption = AutoCreateOption.None}
            Dim read = Assert.Single(New XPCollection(Of MobilePoint.MobileData.MBNC)(sess).Cast(Of MobilePoint.MobileData.MBNC))
            Assert.Equal(season, read.OID.SZN_ID)
            ' Ean8 comes out equal to the key's TRNC_CODE, 26040012.
            Assert.Equal(26040012L, read.Ean8)
            Assert.Equal(1S, read.OID.TRNC_COUNTER)
            Assert.Equal({1.7D, 2.4D}, {read.MBNC_WIDTH, read.MBNC_HEIGTH})
            Assert.Equal(New Date(2026, 2, 20, 9, 30, 0), read.MBNC_PACKING)
            Assert.Equal(shelfId, read.MBNC_POSITION.STGL_ID)
            Assert.Equal("A-03", read.MBNC_POSITION.STGL_CODE)
            ' A reference never set stays Nothing after the round trip.
            Assert.Null(read.CLRM_ID)
        Finally
            File.Delete(dbFile)
        End Try
    End Sub

End Class
