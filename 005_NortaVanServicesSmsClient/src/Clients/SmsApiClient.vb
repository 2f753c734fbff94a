Imports Newtonsoft.Json.Linq

''' <summary>
''' SMSAPI's sms.do: a form POST with the API key as bearer token, answered in JSON (a list with
''' one id per number, or an error code and message); the status is a GET of the same page.
''' </summary>
Public Class SmsApiClient
    Inherits ProviderClient

    Private Function Answer(Response As String, Failure As Func(Of String, Exception)) As JArray
        Dim json = JObject.Parse(Response)
        If json("error") IsNot Nothing Then Throw Failure(CStr(json("message")))
        Return CType(json("list"), JArray)
    End Function

    Public Overrides Function Send(Sender As String, Phones() As String, Text As String, ViberSender As String, ViberText As String, Flash As Boolean, SendAt As Date) As String
        Dim list = Answer(Exchange("POST", Address, "application/x-www-form-urlencoded",
            Query("to", String.Join(",", Phones), "from", Sender, "message", Text, "format", "json", "encoding", "utf-8",
                  "max_parts", SmsCost.CalculatePagePerSms(Text).ToString, "flash", If(Flash, "1", Nothing),
                  "date", If(IsScheduled(SendAt), CLng((SendAt.ToUniversalTime - New Date(1970, 1, 1)).TotalSeconds).ToString, Nothing)),
            "Bearer " & ApiKey), Function(m) New SendSmsException(m))
        Return String.Join(",", list.Select(Function(m) CStr(m("id"))))
    End Function

    Public Overrides Function Check(ID As String) As iSmsAccount.CheckResults
        Dim list = Answer(Exchange("GET", Address & "?" & Query("status", ID, "format", "json"), Authorization:="Bearer " & ApiKey), Function(m) New CheckSmsException(m))
        Dim status = CStr(list.First()("status"))
        Return New iSmsAccount.CheckResults(ID, ToStatus(status), status)
    End Function

End Class
