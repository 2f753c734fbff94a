''' <summary>
''' Yuboto's classic HTTP API (smsc.asp): a GET with the account's user and password, answered in
''' plain text, "OK id,id…" or "ERROR reason".
''' </summary>
Public Class WaffiClient
    Inherits ProviderClient

    ''' <summary>
    ''' Strips the leading "OK" and trims, so "OK 123,124" yields "123,124". Any other answer,
    ''' including "ERROR reason", is thrown whole as a SendSmsException.
    ''' </summary>
    Private Function Answer(Response As String) As String
        If Not Response.StartsWith("OK") Then Throw New SendSmsException(Response)
        Return Response.Substring(2).Trim
    End Function

    Public Overrides Function Send(Sender As String, Phones() As String, Text As String, ViberSender As String, ViberText As String, Flash As Boolean, SendAt As Date) As String
        ' Computed once, so that date and time are either both sent or both left out of the query.
        Dim scheduled = IsScheduled(SendAt)
        Return Answer(Exchange("GET", Address & "?" & Query("user", UserName, "pass", Password, "action", "send", "from", Sender, "to", String.Join(",", Phones), "text", Text,
            "type", If(SmsCost.GSMChar(Text), If(Flash, "flash", "sms"), "unicode"), "longsms", If(SmsCost.CalculatePagePerSms(Text) > 1, "1", "0"),
            "date", If(scheduled, SendAt.ToString("yyyyMMdd"), Nothing), "time", If(scheduled, SendAt.ToString("HHmm"), Nothing))))
    End Function

    Public Overrides Function Check(ID As String) As iSmsAccount.CheckResults
        Dim response = Exchange("GET", Address & "?" & Query("user", UserName, "pass", Password, "action", "dlr", "id", ID))
        ' Check makes its own test instead of calling Answer, which would throw SendSmsException
        ' rather than CheckSmsException.
        If Not response.StartsWith("OK") Then Throw New CheckSmsException(response)
        ' The status word is kept raw as Text, and ToStatus maps it to an SmsMsgStatus.
        Dim status = response.Substring(2).Trim
        Return New iSmsAccount.CheckResults(ID, ToStatus(status), status)
    End Function

End Class
