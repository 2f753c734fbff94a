''' <summary>
''' Smart's (yoursms.gr) accept.php: a form POST with an action, answered "OK:…" or "ERR:reason".
''' </summary>
Public Class SmartClient
    Inherits ProviderClient

    ''' <summary>
    ''' Posts Form to Address and returns the text after "OK:". Any other answer throws the
    ''' exception that Failure builds, from the reason after "ERR:" when that prefix is present,
    ''' else from the whole answer.
    ''' </summary>
    Private Function Post(Form As String, Failure As Func(Of String, Exception)) As String
        Dim response = Exchange("POST", Address, "application/x-www-form-urlencoded", Form)
        If Not response.StartsWith("OK:") Then Throw Failure(If(response.StartsWith("ERR:"), response.Substring(4), response))
        Return response.Substring(3)
    End Function

    ''' <summary>
    ''' Unicode is set whenever Text has a character outside the GSM set. Schedule is Nothing unless
    ''' SendAt lies in the future, and Query then leaves it out of the form.
    ''' </summary>
    Public Overrides Function Send(Sender As String, Phones() As String, Text As String, ViberSender As String, ViberText As String, Flash As Boolean, SendAt As Date) As String
        Return Post(Query("username", UserName, "password", Password, "action", "send", "from", Sender, "to", String.Join(",", Phones), "text", Text,
            "unicode", If(SmsCost.GSMChar(Text), "0", "1"), "flash", If(Flash, "1", "0"),
            "schedule", If(IsScheduled(SendAt), SendAt.ToString("yyyy-MM-dd HH:mm"), Nothing)), Function(m) New SendSmsException(m))
    End Function

    Public Overrides Function Check(ID As String) As iSmsAccount.CheckResults
        ' The status word after "OK:" is kept raw as Text and mapped to an SmsMsgStatus by
        ' ToStatus.
        Dim status = Post(Query("username", UserName, "password", Password, "action", "status", "id", ID), Function(m) New CheckSmsException(m))
        Return New iSmsAccount.CheckResults(ID, ToStatus(status), status)
    End Function

End Class
