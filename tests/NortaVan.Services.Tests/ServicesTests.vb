' Runs the tracking, payment and support clients against the in-process services that the
' LocalServer class fixture hosts on a free localhost port. One fixture instance is shared by
' every test in the class. Each test first seeds the service's static store or points the client's
' address at the fixture. It then calls the client and checks both what the client returns and
' what the service kept. That state is static and outlives a test, so each test adds its own keys
' rather than clearing what is there.
Imports System.Net
Imports System.Text
Imports System.Web.Services.Protocols
Imports LocalServices
Imports NortaVan.Utils.Tracking
Imports Xunit

Public Class ServicesTests
    Implements IClassFixture(Of LocalServer)

    Private ReadOnly Server As LocalServer

    Public Sub New(server As LocalServer)
        Me.Server = server
    End Sub

    <Fact>
    Public Async Function Tracking_LogsInAndListsTheTrackersAndTheirStates() As Task
        Dim fleet As New NavixyService.Account With {.Login = "fleet@example.org", .Password = "p&ss=1"}
        fleet.Trackers.Add(New NavixyService.Tracker With {.Id = 101, .Label = "Van A", .Lat = 37.98, .Lng = 23.72, .Movement = "moving"})
        ' Van B sets only Connection, and the states check below expects its movement to come back
        ' as parked.
        fleet.Trackers.Add(New NavixyService.Tracker With {.Id = 102, .Label = "Van B", .Lat = 40.64, .Lng = 22.94, .Connection = "offline"})
        NavixyService.Accounts.Add(fleet)
        ' Both the login and the data calls go to the fixture. Helper keeps these addresses in
        ' shared fields, so they stay set after this test.
        Helper.AuthServer = Server.Address & "/navixy"
        Helper.ApiServer = Server.Address & "/navixy"

        ' A wrong password yields Nothing rather than an exception, which is how a caller tells a
        ' failed login from a good one.
        Assert.Null(Helper.Hash("fleet@example.org", "wrong"))
        Dim hash = Helper.Hash("fleet@example.org", "p&ss=1")
        Assert.NotNull(hash)

        Dim list = Helper.List(hash)
        Assert.Equal({"101 Van A", "102 Van B"}, list.list.Select(Function(x) x.id & " " & x.label))

        ' The ids go as one comma-separated string. 999 is unknown to the service, so it is left
        ' out of states and returned in not_found instead of failing the call.
        Dim states = Await Helper.States(hash, "101,102,999")
        Assert.True(states.success)
        Assert.Equal(Navixy.movement_status.moving, states.states(101).movement_status)
        Assert.Equal(Navixy.movement_status.parked, states.states(102).movement_status)
        Assert.Equal(Navixy.connection_status.offline, states.states(102).connection_status)
        ' The expected value is a Single literal. If lat were a Double, 40.64F widened would not
        ' equal it, so the check relies on lat being Single.
        Assert.Equal(40.64F, states.states(102).gps.location.lat)
        Assert.Equal({999}, states.not_found)

        Dim state = Await Helper.State(hash, 101)
        Assert.Equal(23.72F, state.state.gps.location.lng)
    End Function

    <Fact>
    Public Async Function Viva_GivesATokenAndTheResultOfASale() As Task
        ' Registers the credentials the token endpoint accepts, in a dictionary that lives as long
        ' as the fixture.
        VivaService.Clients("pos-client") = "pos-secret"
        Dim refused = Await NortaVan.Utils.Viva.General.Token(Server.Address & "/viva/token", "pos-client", "wrong")
        ' A refused token does not throw: the client puts an "Error :" text in access_token, so
        ' callers test that prefix.
        Assert.StartsWith("Error :", refused.access_token)
        Dim token = Await NortaVan.Utils.Viva.General.Token(Server.Address & "/viva/token", "pos-client", "pos-secret")
        Assert.False(token.access_token.StartsWith("Error :"), token.access_token)

        ' The sale goes to the terminal as the payment screens send it.
        Dim session = Guid.NewGuid()
        Dim sale As New NortaVan.Utils.Viva.Sale With {.sessionId = session.ToString(), .terminalId = "16000001", .amount = 1250, .currencyCode = "978",
            .merchantReference = "INV-7", .customer = New NortaVan.Utils.Viva.customer With {.fullName = "Maria P", .countryCode = "GR"}}
        ' The sale is posted raw with the bearer token, as the terminal side would send it.
        ' GetResponse throws on a non-success status, so reaching the next call means the service
        ' accepted it.
        Dim request = CType(WebRequest.Create(Server.Address & "/viva/sale"), HttpWebRequest)
        request.Method = "POST"
        request.ContentType = "application/json"
        request.Headers.Add("Authorization", "Bearer " & token.access_token)
        Dim body = Encoding.UTF8.GetBytes(System.Text.Json.JsonSerializer.Serialize(sale))
        request.GetRequestStream().Write(body, 0, body.Length)
        request.GetResponse().Close()

        ' The result is looked up by the session id posted above. Amount and merchant reference
        ' must come back as sent, and the terminal id as the prefix of aadeTransactionId.
        Dim result = Await NortaVan.Utils.Viva.General.Sale(Server.Address & "/viva/sessions", session, token.access_token)
        Assert.True(result.success, result.message)
        Assert.Equal(1250, result.amount)
        Assert.Equal("INV-7", result.merchantReference)
        Assert.StartsWith("16000001", result.aadeTransactionId)

        ' A session never posted gives a message starting with the HTTP status name instead of an
        ' exception.
        Dim unknown = Await NortaVan.Utils.Viva.General.Sale(Server.Address & "/viva/sessions", Guid.NewGuid(), token.access_token)
        Assert.StartsWith("Error : NotFound", unknown.message)
    End Function

    <Fact>
    Public Sub Weblogs_SendsAnErrorLogThatTheSupportServiceKeeps()
        Dim weblog As New NortaVan.Utils.Weblogs.Support.Support With {.Url = Server.Address & "/Support/support.asmx"}
        ' The returned id is the key the service stored the entry under. The non-ASCII message
        ' checks that the text survives the SOAP round trip unchanged.
        Dim id = weblog.ErrorLog("1.2.3", "MACHINE-9", "Δεν βρέθηκε ο πελάτης", "inner", "at Receipts.Save")
        Dim kept = SupportService.Errors.Single(Function(x) x.Id = id)
        Assert.Equal("MACHINE-9", kept.MachineID)
        Assert.Equal("Δεν βρέθηκε ο πελάτης", kept.Message)
        Assert.Equal("at Receipts.Save", kept.StackTrace)
    End Sub

    <Fact>
    Public Sub Activation_IsRefused()
        Dim activation As New NortaVan.Utils.Weblogs.Activation.Activation With {.Url = Server.Address & "/Support/activation.asmx"}
        ' Two proxies from different namespaces point at the same endpoint. The service answers
        ' each call with a SOAP fault, which the proxy raises as SoapException.
        Assert.Throws(Of SoapException)(Function() activation.ActivateApp(1, 1, 1, "owner@example.org", "MACHINE-9"))
        Dim registration As New Nortavan.Services.Support.Activation.Activation With {.Url = Server.Address & "/Support/activation.asmx"}
        Assert.Throws(Of SoapException)(Function() registration.RegisterUser("KEY", "owner@example.org", "pw", "owner", ""))
    End Sub

End Class
