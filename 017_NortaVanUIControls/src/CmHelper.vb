Imports Newtonsoft.Json.Linq
Imports NortaVan.Utils.Tracking
Imports RestSharp

''' <summary>
''' Sigfox trackers: the last position that each device reported to the Sigfox cloud.
''' </summary>
Public Class CmHelper

    ''' <summary>
    ''' Address of the Sigfox API; a setting may point it at another server.
    ''' </summary>
    Public Shared Property Server As String = "https://api.sigfox.com"

    ''' <summary>
    ''' Asks the last message of each device (its id is the token in hex) with the provider's
    ''' login and returns its computed location by token. Devices that report none are left out.
    ''' </summary>
    Public Shared Async Function GetTrackingCurrent(Provider As Data.PersistentObjects.Model.Tracking, Tokens As List(Of Integer), CancellationToken As System.Threading.CancellationToken) As Task(Of Dictionary(Of Integer, Navixy.location))
        Dim Result As New Dictionary(Of Integer, Navixy.location)
        Dim client As New RestClient(Server)
        Dim auth As String = Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(Provider.UserName & ":" & Provider.Password))
        For Each token In Tokens
            Dim request As New RestRequest(String.Format("/v2/devices/{0:X}/messages?limit=1", token), Method.Get)
            request.AddHeader("Authorization", "Basic " & auth)
            Dim response = Await client.ExecuteAsync(request, CancellationToken)
            If Not response.IsSuccessful OrElse String.IsNullOrEmpty(response.Content) Then Continue For
            Dim location = JObject.Parse(response.Content)("data")?.FirstOrDefault?("computedLocation")
            If location IsNot Nothing Then Result(token) = New Navixy.location With {.lat = CSng(location("lat")), .lng = CSng(location("lng"))}
        Next
        Return Result
    End Function

End Class
