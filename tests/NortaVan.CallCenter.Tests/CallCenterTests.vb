' Builds the call centre as a screen does and checks its buttons, the SIP start-up, the ring tone,
' the saved settings and call logging. Each call centre is made from a DevExpress button panel, a
' saved VoIP account whose Rights string lists the rights granted, a call-history grid, a device
' Oid and a licence flag. Each test calls Db.Connect first, so it gets its own empty SQLite
' database. The SIP engine never comes online here, so the call tests create a VoipLine themselves
' and drive it by setting its Status.
Imports CallState = NortaVan.Services.CallCenter.CallState
Imports VoipLine = NortaVan.Services.CallCenter.VoipLine
Imports VoipLineStatus = NortaVan.Services.CallCenter.VoipLineStatus

Public Class CallCenterTests

    <Fact>
    Public Sub Buttons_ComeOnTheHostPanel_EnabledByTheLicenceAndTheRights()
        Db.Connect()
        Using uow = Db.NewUnitOfWork()
            Dim panel As New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
            ' Without a licence, every button stays disabled even though right 3 is granted.
            Dim unlicensed As New NortaVan.Services.CallCenter.CallCenter(panel, Db.NewAccount(uow, "3"), New DevExpress.XtraGrid.GridControl, Guid.NewGuid, False)
            Dim buttons = panel.Buttons
            ' Index 2 is not checked here; the next test counts a separator among the buttons.
            Assert.Same(unlicensed.ConnectButton, buttons(0))
            Assert.Same(unlicensed.CallHistoryButton, buttons(1))
            Assert.Same(unlicensed.CustomerPhonesButton, buttons(3))
            Assert.False(unlicensed.ConnectButton.Enabled)
            Assert.False(unlicensed.CallHistoryButton.Enabled)
            Assert.False(unlicensed.CustomerPhonesButton.Enabled)

            ' Rights are given as comma-separated numbers. Right 0 enables Connect and right 3
            ' enables customer phones, while right 1 alone leaves customer phones off.
            Dim caller = Db.NewCallCenter(Db.NewAccount(uow, "0, 3"), True)
            Assert.True(caller.ConnectButton.Enabled)
            Assert.True(caller.CustomerPhonesButton.Enabled)
            Assert.False(Db.NewCallCenter(Db.NewAccount(uow, "1"), True).CustomerPhonesButton.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SipEngine_RefusesItsLicenceKey_NoLineOpensAndTheAccountDoesNotRegister()
        Db.Connect()
        Using uow = Db.NewUnitOfWork()
            Dim panel As New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
            Dim cc As New NortaVan.Services.CallCenter.CallCenter(panel, Db.NewAccount(uow, "0, 1, 2, 3"), New DevExpress.XtraGrid.GridControl, Guid.NewGuid, True)
            ' Connect, call history, separator and call: no line button, since no line opened.
            Assert.Equal(4, panel.Buttons.Count)
            ' InitializeEx is refused, so no line exists and the account never registers, even
            ' with every right and a licence.
            Assert.Null(cc.CurrentLine)
            Assert.NotEqual(NortaVan.Services.CallCenter.VaxStatus.Registered, cc.Account.Status)
        End Using
    End Sub

    <Fact>
    Public Sub RingTone_WithoutWinmm_StartsAndStopsSilently()
        Db.Connect()
        Using uow = Db.NewUnitOfWork()
            Dim account = Db.NewAccount(uow, "1")
            account.PlayRingTone = True
            Dim cc = Db.NewCallCenter(account, True)
            NortaVan.Services.CallCenter.Helper.StartRingTone(cc.Account)
            Assert.True(cc.Account.m_bPlayingRingTone)
            ' The tone is still loaded, and the playing flag is set and then cleared, with no
            ' sound output involved.
            Assert.NotEmpty(NortaVan.Services.CallCenter.Helper.RingTone)
            NortaVan.Services.CallCenter.Helper.StopRingTone(cc.Account)
            Assert.False(cc.Account.m_bPlayingRingTone)
        End Using
    End Sub

    <Fact>
    Public Sub Settings_AreSavedToTheVoipAccount()
        Db.Connect()
        Dim oid As Guid
        Using uow = Db.NewUnitOfWork()
            Dim account = Db.NewAccount(uow, "")
            oid = account.Oid
            Dim cc = Db.NewCallCenter(account, True)
            cc.AudioIn = 1
            cc.AudioOut = 2
            cc.MicVol = 60
            cc.SpkVol = 40
            ' Each setter saves the account into the screen's unit of work, which commits with its next call row.
            uow.CommitChanges()
        End Using
        Using uow = Db.NewUnitOfWork()
            ' Passing True makes XPO read the row from the database instead of its cache, so the
            ' committed values are the ones checked.
            Dim saved = uow.GetObjectByKey(Of VoipAccount)(oid, True)
            Assert.Equal(1S, saved.AudioIn)
            Assert.Equal(2S, saved.AudioOut)
            Assert.Equal(60S, saved.MicVol)
            Assert.Equal(40S, saved.SpkVol)
        End Using
    End Sub

    <Fact>
    Public Sub RingingCall_FromAKnownCustomer_IsLoggedWithThatCustomerAndTheDevice()
        Db.Connect()
        Dim pcOid As Guid
        Using uow = Db.NewUnitOfWork()
            Dim customer As New Customer(uow) With {.LastName = "Papadopoulos", .MobilePhone = "6912345678"}
            Dim pc As New PC(uow) With {.DESCRIPTION = "Desk"}
            Dim account = Db.NewAccount(uow, "1")
            ' The customer is committed before the call centre is made, so the caller lookup can
            ' find it.
            uow.CommitChanges()
            pcOid = pc.Oid
            Dim panel As New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
            Dim grid As New DevExpress.XtraGrid.GridControl With {.DataSource = New List(Of CallLog)}
            Dim cc As New NortaVan.Services.CallCenter.CallCenter(panel, account, grid, pc.Oid, True)

            ' A line as the account opens it; the caller's number comes with the country prefix.
            Dim line As New VoipLine(cc.Account) With {.UserName = "306912345678"}
            Assert.Same(line.Button, panel.Buttons(0))
            ' The caller number 306912345678 carries the prefix 30 in front of the stored mobile
            ' 6912345678 and still finds exactly that customer.
            Assert.Equal(customer.Oid, CType(line.GetCallers(line.UserName).Cast(Of Object).Single, Customer).Oid)
            ' Setting the status to Ringing writes the call row, linked to the caller and the
            ' device, and adds it to the history grid.
            line.Status = VoipLineStatus.Ringing

            Dim row = CType(line.LastCallRow, CallLog)
            Assert.Equal(customer.Oid, row.Customer.Oid)
            Assert.Equal("306912345678", row.CallerID)
            Assert.Contains(row, cc.CallHistory.Cast(Of Object))
        End Using
        Using uow = Db.NewUnitOfWork()
            ' Reading in a new unit of work shows the row was committed. Single holds because this
            ' test's database is new.
            Dim logged = New XPCollection(Of CallLog)(uow).Single
            Assert.Equal("Papadopoulos", logged.Customer.LastName)
            Assert.Equal(pcOid, logged.PC.Oid)
            ' Both sides are compared as Short, so the state is checked by its number.
            Assert.Equal(CType(CallState.Unknown, Short), CShort(logged.CallState))
        End Using
    End Sub

    <Fact>
    Public Sub RingingCall_FromANumberOfTwoCustomers_LinksNone()
        Db.Connect()
        Using uow = Db.NewUnitOfWork()
            Dim first As New Customer(uow) With {.LastName = "A", .HomePhone = "2101234567"}
            Dim second As New Customer(uow) With {.LastName = "B", .WorkPhone = "2101234567"}
            uow.CommitChanges()
            Dim cc = Db.NewCallCenter(Db.NewAccount(uow, "1"), True)
            Dim line As New VoipLine(cc.Account) With {.UserName = "2101234567"}
            line.Status = VoipLineStatus.Ringing
            Dim linked = CType(line.LastCallRow, CallLog).Customer
            ' A missing customer maps to Guid.Empty, so the test passes when no customer is linked
            ' and fails if either customer sharing the number is linked.
            Assert.DoesNotContain(If(linked Is Nothing, Guid.Empty, linked.Oid), {first.Oid, second.Oid})
        End Using
    End Sub

End Class
