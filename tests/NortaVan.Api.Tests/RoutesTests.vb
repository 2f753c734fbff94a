''' <summary>
''' Drives the self-hosted Web API over HTTP through the Api module, whose first use starts one
''' service and one database for the whole run. Each test first commits its own rows through
''' NewUnitOfWork and then reads them back through the routes. All tests in the assembly share that
''' database and run one at a time, so assertions pick out their own rows by a fresh Guid, a date or
''' an OID prefix rather than counting every row. StopTests stops the same server and starts it
''' again on the same port, so the address the Api module cached still works for the tests that
''' follow.
''' </summary>
Public Class RoutesTests

    <Fact>
    Public Sub Ip_AnswersTheCaller()
        Assert.Equal(HttpStatusCode.OK, Send(HttpMethod.Get, "api/Ip").StatusCode)
    End Sub

    <Fact>
    Public Sub Categories_ListOneByIdAnd404ForAnUnknownId()
        Dim id = Guid.NewGuid
        Using uow = NewUnitOfWork()
            Dim c As New Categorie(uow) With {.OID = id, .CODE = "C1", .PLC_CODE = 4}
            uow.CommitChanges()
        End Using

        Assert.Contains(GetJson("api/Categories"), Function(c) CType(c("OID"), Guid) = id)
        Assert.Equal(4, CInt(GetJson($"api/Categories/{id}")("PLC_CODE")))
        ' A fresh Guid that was never written, so the single-item route answers 404 rather than an
        ' empty body.
        Assert.Equal(HttpStatusCode.NotFound, Send(HttpMethod.Get, $"api/Categories/{Guid.NewGuid}").StatusCode)
    End Sub

    <Fact>
    Public Sub Summaries_CountPackedAndPlacedPerDay()
        Dim day As New Date(2021, 3, 4, 10, 0, 0)
        Using uow = NewUnitOfWork()
            ' Two carpets updated that day: both packed that day, one placed then and one placed the day after.
            For Each item In {(202100100001L, day), (202100100002L, day.AddDays(1))}
                Dim c As New ScannedCarpet(uow) With {.OID = item.Item1, .Updated = day, .Packed = day, .Placed = item.Item2, .CheckIn = day, .DocuIn = 55}
            Next
            uow.CommitChanges()
        End Using

        ' Summaries are per day, so the entry is matched by date alone because the rows carry
        ' 10:00. Single also fails if another test writes rows for 4 March 2021.
        Dim entry = GetJson("api/Summaries").Single(Function(s) CDate(s("Source")).Date = day.Date)
        ' Both carpets were packed on the 4th, which gives 2. Only the first was placed that day,
        ' which gives 1.
        Assert.Equal({2, 1}, {CInt(entry("Packed")), CInt(entry("Placed"))})
        Dim one = GetJson("api/Summaries?date=2021-03-04")
        ' Both carpets share document 55, yet CheckedDocuments is 1, so a document is counted once
        ' and not once per carpet.
        Assert.Equal({2, 1, 2, 1}, {CInt(one("Packed")), CInt(one("Placed")), CInt(one("CheckIn")), CInt(one("CheckedDocuments"))})
    End Sub

    <Fact>
    Public Sub Shipments_PostThenPutKeepOnePerRouteAndDay()
        Dim route = Guid.NewGuid
        Using uow = NewUnitOfWork()
            Dim r As New Route(uow) With {.OID = route, .CODE = "R1"}
            uow.CommitChanges()
        End Using
        Dim path = $"api/Shipments?route={route}&day=2021-05-06"

        ' The doubled braces in the interpolated string produce the literal braces of the JSON
        ' body.
        Assert.Equal(HttpStatusCode.OK, Send(HttpMethod.Post, "api/Shipments", $"{{""Route"":""{route}"",""Day"":""2021-05-06"",""Items"":""1,2""}}").StatusCode)
        Assert.Equal("1,2", CStr(GetJson(path)("Items")))
        Assert.Equal(HttpStatusCode.OK, Send(HttpMethod.Put, "api/Shipments", $"{{""Route"":""{route}"",""Day"":""2021-05-06"",""Items"":""1,2,3""}}").StatusCode)
        Assert.Equal("1,2,3", CStr(GetJson(path)("Items")))
        Using uow = NewUnitOfWork()
            ' There is still one row after the POST and the PUT, so the PUT for the same route and
            ' day replaced the items instead of adding a second shipment.
            Assert.Single(New XPQuery(Of Shipment)(uow).Where(Function(s) s.Route.OID = route))
        End Using
    End Sub

    <Fact>
    Public Sub Carpets_AnswerEachFilter()
        Dim day As New Date(2022, 7, 8, 9, 0, 0)
        Using uow = NewUnitOfWork()
            ' Two carpets of document 77 updated on the 8th, the second an hour later and packed and placed a month later.
            Dim a As New ScannedCarpet(uow) With {.OID = 202200900001L, .Updated = day, .Length = 2, .Width = 3, .DocuIn = 77}
            Dim b As New ScannedCarpet(uow) With {.OID = 202200900002L, .Updated = day.AddHours(1), .Length = 1, .Width = 1, .DocuIn = 77, .Packed = day.AddDays(30), .Placed = day.AddDays(31)}
            uow.CommitChanges()
        End Using
        ' Integer division by 100000 keeps only OIDs that start with 2022009 (202200900002 \
        ' 100000 = 2022009), which drops the rows of other tests. The sort lets the arrays be
        ' compared regardless of the order the service returns.
        Dim ids = Function(path As String) GetJson(path).Select(Function(c) CLng(c("OID"))).Where(Function(x) x \ 100000 = 2022009).OrderBy(Function(x) x).ToArray()
        Dim both = {202200900001L, 202200900002L}

        Assert.Equal(202200900002L, CLng(GetJson("api/Carpets")(0)("OID")))
        Assert.Equal({202200900002L}, ids("api/Carpets?ids=202200900002, x"))
        Assert.Equal(3D, CDec(GetJson("api/Carpets/202200900001")("Width")))
        Assert.Equal(both, ids("api/Carpets?date=2022-07-08"))
        Assert.Equal(both, ids("api/Carpets?number=77"))
        ' b was packed on 7 August (8 July plus 30 days), not on the 1st, yet it matches. a has no
        ' Packed date and is left out.
        Assert.Equal({202200900002L}, ids("api/Carpets?packed=2022-08-01"))
        Assert.Equal({202200900002L}, ids("api/Carpets?placed=2022-08-08"))
        ' The collaborator is digits 5 to 7 of the OID: 9 matches "009"; with a year, only carpets with an area.
        Assert.Equal(both, ids("api/Carpets?collaborator=9"))
        Assert.Equal(both, ids("api/Carpets?collaborator=9&year=2022"))
        ' Both carpets are from 2022, so the year 2021 leaves none, even though the collaborator
        ' still matches.
        Assert.Empty(ids("api/Carpets?collaborator=9&year=2021"))
    End Sub

    <Fact>
    Public Sub Requests_AreLoggedWithTheirResultWhenSwitchedOn()
        ' These settings apply to the whole process and stay on for the tests that run after this
        ' one.
        NortaVan.Api.Production.My.MySettings.Default.LogRequests = True
        NortaVan.Api.Production.My.MySettings.Default.LogResults = True
        Dim id = Guid.NewGuid
        Send(HttpMethod.Get, $"api/Categories/{id}")
        Using uow = NewUnitOfWork()
            Dim logged = New XPQuery(Of HttpRequest)(uow).ToList().Single(Function(r) r.Request.EndsWith(id.ToString()))
            Assert.Equal({"GET", "404"}, {logged.Method, logged.StatusCode})
            Assert.Equal("Not Found", logged.Result)
        End Using
    End Sub

End Class

Public Class StopTests

    <Fact>
    Public Sub Stop_ClosesTheServiceAndStartOpensItAgain()
        Assert.Equal(HttpStatusCode.OK, Send(HttpMethod.Get, "api/Ip").StatusCode)
        Dim port = Helper.Config.BaseAddress.Port
        ' Off the test thread, as the window's buttons run them.
        Assert.True(Threading.Tasks.Task.Run(Function() Helper.Uninitialize()).Result)
        Dim refused = Threading.Tasks.Task.Run(Function() Send(HttpMethod.Get, "api/Ip"))
        ' The refused connection surfaces from .Result inside Send, and Wait rethrows it wrapped
        ' in an AggregateException. If nothing fails within 15 seconds, Wait returns False and
        ' this assertion fails.
        Assert.Throws(Of AggregateException)(Sub() refused.Wait(15000))
        Threading.Tasks.Task.Run(Sub() Helper.Initialize(port)).Wait()
        Assert.Equal(HttpStatusCode.OK, Send(HttpMethod.Get, "api/Ip").StatusCode)
    End Sub

End Class
