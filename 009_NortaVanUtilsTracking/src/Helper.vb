' Wraps GET calls to a tracking REST API. Hash logs in with a user name and password against
' AuthServer and returns a session hash, so it must run first: List, State and States pass that
' hash to ApiServer to fetch the tracker list and the state of one or several trackers. Each call
' builds a query URL, runs it with RestSharp and treats a body whose text before the first comma
' is {"success":false as a failure. Otherwise it deserializes the JSON with Newtonsoft. On failure
' or any exception the caller gets Nothing.
Imports Newtonsoft.Json
Imports RestSharp

Public Class Helper

    ''' <summary>
    ''' Addresses of the login and of the tracker calls; a setting may point them at another server.
    ''' </summary>
    Public Shared Property AuthServer As String = "https://api.navixy.com"
    Public Shared Property ApiServer As String = "https://api.eu.navixy.com"

    Public Shared Function Hash(UserName As String, Password As String) As String
        ' Preset to Nothing so that both the early exit and a caught exception return Nothing.
        Hash = Nothing
        Try
            ' Escaping keeps reserved characters in the credentials from breaking the query, e.g.
            ' a password a&b is sent as a%26b.
            Dim Url As String = AuthServer & "/v2/user/auth?login=" & Uri.EscapeDataString(UserName) & "&password=" & Uri.EscapeDataString(Password)
            Dim client = New RestClient(Url)
            Dim request As New RestRequest(Url, Method.Get)
            Dim response = client.Execute(request)
            ' Only the text before the first comma is compared, so a body such as
            ' {"success":false,"status":...} matches, while a reply with spaces or another leading
            ' field goes on to deserialization.
            Dim _splitContent = response.Content.Split(",")
            If _splitContent(0) = "{""success"":false" Then
                Exit Function
            End If
            Dim Result As Navixy.response_hash = JsonConvert.DeserializeObject(Of Navixy.response_hash)(response.Content)
            Hash = Result.hash
        Catch exep As Exception

        End Try

    End Function

    Public Shared Function List(val_hash As String) As Navixy.response_data
        List = Nothing
        Try
            Dim Url As String = ApiServer & "/v2/tracker/list?hash=" & Uri.EscapeDataString(val_hash)
            Dim client = New RestClient(Url)
            Dim request As New RestRequest(Url, Method.Get)
            Dim response = client.Execute(request)
            Dim _splitContent = response.Content.Split(",")
            If _splitContent(0) = "{""success"":false" Then
                Exit Function
            End If
            List = JsonConvert.DeserializeObject(Of Navixy.response_data)(response.Content)
        Catch exep As Exception

        End Try

    End Function

    ''' <summary>
    ''' An Async function that ends without Return completes with Nothing, which is what the failure
    ''' paths below yield.
    ''' </summary>
    Public Shared Async Function State(val_hash As String, val_tracker As Integer) As Task(Of Navixy.response_state)
        Try
            ' The server is placeholder {2}, so hash abc and tracker 5 give
            ' ApiServer/v2/tracker/get_state?hash=abc&tracker_id=5.
            Dim Url As String = String.Format("{2}/v2/tracker/get_state?hash={0}&tracker_id={1}", Uri.EscapeDataString(val_hash), val_tracker, ApiServer)
            Dim client = New RestClient(Url)
            Dim request As New RestRequest(Url, Method.Get)
            Dim response = Await client.ExecuteAsync(request)
            Dim _splitContent = response.Content.Split(",")
            If _splitContent(0) = "{""success"":false" Then
                Exit Function
            End If
            Return JsonConvert.DeserializeObject(Of Navixy.response_state)(response.Content)
        Catch exep As Exception

        End Try

    End Function
    ''' <summary>
    ''' val_tracker is escaped and then wrapped in brackets, so "12,34" is sent as
    ''' trackers=[12%2C34], with both extra flags set to true.
    ''' </summary>
    Public Shared Async Function States(val_hash As String, val_tracker As String) As Task(Of Navixy.response_states)
        Try
            'https://api.eu.navixy.com/v2/tracker/get_states?hash=[HASH]&trackers=[[TRACKER_ID]]&list_blocked=true&allow_not_exist=true"
            Dim Url As String = String.Format("{2}/v2/tracker/get_states?hash={0}&trackers=[{1}]&list_blocked=true&allow_not_exist=true", Uri.EscapeDataString(val_hash), Uri.EscapeDataString(val_tracker), ApiServer)
            Dim client = New RestClient(Url)
            Dim request As New RestRequest(Url, Method.Get)
            Dim response = Await client.ExecuteAsync(request)
            ' Checking for a missing body before Split lets an empty response return Nothing
            ' without going through an exception.
            If Not Object.Equals(response.Content, Nothing) Then
                Dim _splitContent = response.Content.Split(",")
                If _splitContent(0) = "{""success"":false" Then
                    Exit Function
                End If
                Return JsonConvert.DeserializeObject(Of Navixy.response_states)(response.Content)
            Else
                Exit Function
            End If

        Catch exep As Exception

        End Try

    End Function
End Class
