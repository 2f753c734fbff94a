' Stand-in for the Navixy GPS tracking API: logs in by login and password, and serves the trackers and states it holds.
Imports System.Collections.Concurrent

Public Class NavixyService
    Inherits LocalService

    Public Class Tracker
        Public Property Id As Integer
        Public Property Label As String
        Public Property GroupId As Integer
        Public Property Lat As Double
        Public Property Lng As Double
        Public Property Speed As Integer
        Public Property Heading As Integer
        ''' <summary>moving, stopped or parked.</summary>
        Public Property Movement As String = "parked"
        ''' <summary>active, idle, offline, signal_lost…</summary>
        Public Property Connection As String = "active"
        Public Property Blocked As Boolean
        Public Property Updated As Date = Date.Now
    End Class

    Public Class Account
        Public Property Login As String
        Public Property Password As String
        Public ReadOnly Property Trackers As New List(Of Tracker)
    End Class

    ''' <summary>
    ''' The accounts and their trackers; the start or a test fills them.
    ''' </summary>
    Public Shared ReadOnly Accounts As New List(Of Account)
    Private Shared ReadOnly Sessions As New ConcurrentDictionary(Of String, Account)

    Public Overrides ReadOnly Property Prefix As String = "/navixy"

    Public Overrides Sub Handle(context As HttpListenerContext, path As String)
        ' All parameters, the session hash included, are read from the query string only, so a
        ' call that sends them in a POST body, which the real API also accepts, finds no hash here
        ' and is refused as having no session.
        Dim query = context.Request.QueryString
        If path = "/v2/user/auth" Then
            Dim found = Accounts.FirstOrDefault(Function(a) a.Login = query("login") AndAlso a.Password = query("password"))
            If found Is Nothing Then
                Refuse(context, "Wrong login or password")
            Else
                Dim hash = Guid.NewGuid().ToString("N")
                Sessions(hash) = found
                ReplyJson(context, 200, New JObject From {{"success", True}, {"hash", hash}})
            End If
            Return
        End If

        Dim account As Account = Nothing
        If Not Sessions.TryGetValue(If(query("hash"), ""), account) Then
            Refuse(context, "Session not found")
            Return
        End If
        Select Case path
            Case "/v2/tracker/list"
                ReplyJson(context, 200, New JObject From {{"success", True}, {"list", New JArray(account.Trackers.Select(AddressOf Item))}})
            Case "/v2/tracker/get_state"
                Dim t = account.Trackers.FirstOrDefault(Function(x) x.Id.ToString() = query("tracker_id"))
                If t Is Nothing OrElse t.Blocked Then
                    Refuse(context, "Tracker not found")
                Else
                    ReplyJson(context, 200, New JObject From {{"success", True}, {"user_time", Time(Date.Now)}, {"state", State(t)}})
                End If
            Case "/v2/tracker/get_states"
                Dim states As New JObject, blocked As New JArray, notFound As New JArray
                For Each id In query("trackers").Trim("["c, "]"c).Split(","c).Where(Function(x) x.Trim() <> "").Select(Function(x) CInt(x))
                    Dim t = account.Trackers.FirstOrDefault(Function(x) x.Id = id)
                    If t Is Nothing Then
                        notFound.Add(id)
                    ElseIf t.Blocked Then
                        blocked.Add(id)
                    Else
                        states(id.ToString()) = State(t)
                    End If
                Next
                If notFound.Count > 0 AndAlso query("allow_not_exist") <> "true" Then
                    Refuse(context, "Tracker not found")
                    Return
                End If
                Dim result As New JObject From {{"success", True}, {"user_time", Time(Date.Now)}, {"states", states}}
                If query("list_blocked") = "true" Then result("blocked") = blocked
                If query("allow_not_exist") = "true" Then result("not_found") = notFound
                ReplyJson(context, 200, result)
            Case Else
                Reply(context, 404, "text/plain", "Unknown call " & path)
        End Select
    End Sub

    ''' <summary>
    ''' This stub always answers HTTP 200 with success false and a status that holds only a
    ''' description, whereas the real API's error status also carries a numeric code.
    ''' </summary>
    Private Shared Sub Refuse(context As HttpListenerContext, description As String)
        ReplyJson(context, 200, New JObject From {{"success", False}, {"status", New JObject From {{"description", description}}}})
    End Sub

    Private Shared Function Time(value As Date) As String
        Return value.ToString("yyyy-MM-dd HH:mm:ss")
    End Function

    Private Shared Function Item(t As Tracker) As JObject
        Return New JObject From {{"id", t.Id}, {"label", t.Label}, {"group_id", t.GroupId}, {"source", New JObject From {{"id", t.Id}}}, {"tag_bindings", New JArray}, {"clone", False}}
    End Function

    Private Shared Function State(t As Tracker) As JObject
        Dim gps As New JObject From {{"updated", Time(t.Updated)}, {"signal_level", 100}, {"location", New JObject From {{"lat", t.Lat}, {"lng", t.Lng}}},
                                     {"heading", t.Heading}, {"speed", t.Speed}, {"alt", 0}, {"precision", 0}, {"gsm_lbs", False}}
        Return New JObject From {{"source_id", t.Id}, {"gps", gps}, {"connection_status", t.Connection}, {"movement_status", t.Movement},
                                 {"movement_status_update", Time(t.Updated)}, {"ignition", t.Movement = "moving"}, {"last_update", Time(t.Updated)}}
    End Function

End Class
