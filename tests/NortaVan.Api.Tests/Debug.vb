Public Class DebugTests
    <Fact>
    Public Sub Dump()
        Dim day As New Date(2022, 7, 8, 9, 0, 0)
        Dim route = Guid.NewGuid
        Using uow = NewUnitOfWork()
            Dim r As New Route(uow) With {.OID = route, .CODE = "R1"}
            Dim cat As New Categorie(uow) With {.OID = Guid.NewGuid, .CODE = "C9", .PLC_CODE = 6}
            Dim a As New ScannedCarpet(uow) With {.OID = 202200900001L, .Updated = day, .Length = 2, .Width = 3, .Categorie = cat, .DocuIn = 77, .Packed = day, .Placed = day, .CheckIn = day}
            uow.CommitChanges()
        End Using
        Helper.Config.IncludeErrorDetailPolicy = System.Web.Http.IncludeErrorDetailPolicy.Always
        Dim sb As New Text.StringBuilder
        Using uow = NewUnitOfWork()
            Dim c = uow.GetObjectByKey(Of ScannedCarpet)(202200900001L)
            sb.AppendLine($"alias: [{c.Collaborator}] {c.Seazon} {c.Code}")
        End Using
        Dim r1 = Send(HttpMethod.Post, "api/Shipments", $"{{""Route"":""{route}"",""Day"":""2021-05-06"",""Items"":""1,2""}}")
        sb.AppendLine("POST " & r1.StatusCode & " " & r1.Content.ReadAsStringAsync.Result)
        For Each p In {$"api/Shipments?route={route}&day=2021-05-06", "api/Summaries", "api/Summaries?date=2022-07-08", "api/Carpets", "api/Carpets?collaborator=9", "api/Carpets?collaborator=9&year=2022", "api/Carpets?ids=202200900001", "api/Carpets/202200900001", "api/Carpets?date=2022-07-08", "api/Carpets?number=77", "api/Carpets?packed=2022-08-01", "api/Carpets?placed=2022-08-01", "api/Categories"}
            Dim r = Send(HttpMethod.Get, p)
            sb.AppendLine(p & " " & r.StatusCode & " " & r.Content.ReadAsStringAsync.Result.Substring(0, Math.Min(600, r.Content.ReadAsStringAsync.Result.Length)))
        Next
        Using uow = NewUnitOfWork()
            sb.AppendLine("shipments: " & String.Join(";", New XPQuery(Of Shipment)(uow).ToList().Select(Function(s) $"{s.Route?.OID} {s.Day:o} {s.Items}")))
            sb.AppendLine("requests: " & New XPQuery(Of HttpRequest)(uow).Count())
        End Using
        IO.File.WriteAllText("/tmp/apidump.txt", sb.ToString())
    End Sub
End Class
