' Checks what saving a persistent object does on its own: creation and update stamps, per-table
' counters, default references, column defaults, audit rows with their field changes, and the
' refusal of a save over a record changed meanwhile. Each test writes in one unit of work and
' checks in a new one, so the values come from the database. The tests call Db.Connect before they
' begin.
Imports NortaVan.Data.BaseObjects.Model

Public Class SavingTests

    <Fact>
    Public Sub Save_StampsNumbersAndAppliesDefaults()
        Db.Connect()
        Dim oid1, oid2 As Guid
        Using uow = Db.NewUnitOfWork()
            Dim c1 As New Customer(uow) With {.LastName = "Papadopoulos"}
            ' c1 is committed before c2 is created, so the counters come out in order as 1 and 2.
            uow.CommitChanges()
            Dim c2 As New Customer(uow) With {.LastName = "Georgiou"}
            Dim s As New Service(uow) With {.DESCRIPTION = "Wash"}
            uow.CommitChanges()
            oid1 = c1.OID : oid2 = c2.OID
        End Using
        Using uow = Db.NewUnitOfWork()
            Dim c1 = uow.GetObjectByKey(Of Customer)(oid1)
            Dim c2 = uow.GetObjectByKey(Of Customer)(oid2)
            Assert.NotEqual(Guid.Empty, oid1)
            Assert.Equal("Admin", c1.CreatedBy)
            Assert.Equal(Environment.MachineName, c1.CreatedByMachine)
            ' The five-minute window allows for the time the test takes to run.
            Assert.True(c1.Created > Date.Now.AddMinutes(-5))
            ' Counter: MAX + 1 over the table, the placeholder row holding 0.
            Assert.Equal(1L, c1.Counter)
            Assert.Equal(2L, c2.Counter)
            ' A reference left empty points at the default row of its table.
            Assert.NotNull(c1.MainAddress)
            Assert.Equal(Guid.Empty, c1.MainAddress.OID)
            ' ColumnDefaultValue(True)
            Assert.True(New XPQuery(Of Service)(uow).Single(Function(x) x.DESCRIPTION = "Wash").Upload)
        End Using
    End Sub

    <Fact>
    Public Sub Update_StampsUpdatedAndWritesAuditOfChangedField()
        Db.Connect()
        Dim oid As Guid
        Using uow = Db.NewUnitOfWork()
            Dim c As New Customer(uow) With {.LastName = "Old"}
            uow.CommitChanges()
            oid = c.OID
        End Using
        Using uow = Db.NewUnitOfWork()
            Dim c = uow.GetObjectByKey(Of Customer)(oid)
            c.LastName = "New"
            uow.CommitChanges()
        End Using
        Using uow = Db.NewUnitOfWork()
            Dim c = uow.GetObjectByKey(Of Customer)(oid)
            Assert.Equal("Admin", c.UpdatedBy)
            Assert.True(c.Updated > Date.Now.AddMinutes(-5))
            ' The audit row links to the record by G and action; Single shows that exactly one
            ' update audit was written for the one changed save.
            Dim update = New XPQuery(Of Audit)(uow).Where(Function(a) a.G = oid AndAlso a.Action = Core.General.Action.Update).ToList
            Assert.Single(update)
            Assert.Equal("Customers", update(0).Table)
            ' Each changed property gets its own modification row under the audit, holding the
            ' value before and after.
            Dim change = New XPQuery(Of Modification)(uow).Where(Function(m) m.Audit.Oid = update(0).Oid AndAlso m.PropertyName = "LastName").Single
            Assert.Equal("Old", change.OldValue)
            Assert.Equal("New", change.NewValue)
        End Using
    End Sub

    <Fact>
    Public Sub Save_OfARecordChangedMeanwhile_IsRefused()
        Db.Connect()
        Dim oid As Guid
        Using uow = Db.NewUnitOfWork()
            Dim c As New Customer(uow) With {.LastName = "First"}
            uow.CommitChanges()
            oid = c.OID
        End Using
        ' Both units of work load the same row before either one saves.
        Using mine = Db.NewUnitOfWork(), theirs = Db.NewUnitOfWork()
            Dim a = mine.GetObjectByKey(Of Customer)(oid)
            Dim b = theirs.GetObjectByKey(Of Customer)(oid)
            b.LastName = "Theirs"
            theirs.CommitChanges()
            a.LastName = "Mine"
            ' Mine still holds the values it loaded, so its commit after theirs must throw.
            Assert.ThrowsAny(Of Exception)(Sub() mine.CommitChanges())
        End Using
        Using uow = Db.NewUnitOfWork()
            ' The refused save leaves the other side's value in place.
            Assert.Equal("Theirs", uow.GetObjectByKey(Of Customer)(oid).LastName)
        End Using
    End Sub

End Class
