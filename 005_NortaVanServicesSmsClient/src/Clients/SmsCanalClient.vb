' Talks to SmsCanal through GET requests and passes each XML answer to Answer, which throws on an
' error element and otherwise returns the root. Send reads the message ids from the sms elements.
' Check builds the report address from the send address and reads the status from the dlr element.
Imports System.Xml.Linq

''' <summary>
''' SmsCanal's HTTP API: sendsms.jsp and getdlr.jsp beside it, a GET answered in XML (a list of sms
''' with their message ids, or an error with its description).
''' </summary>
Public Class SmsCanalClient
    Inherits ProviderClient

    Private Shared Function Answer(Response As String, Failure As Func(Of String, Exception)) As XElement
        Dim root = XDocument.Parse(Response).Root
        Dim [error] = root.Element("error")
        If [error] IsNot Nothing Then Throw Failure([error].Element("error-description").Value)
        Return root
    End Function

    Public Overrides Function Send(Sender As String, Phones() As String, Text As String, ViberSender As String, ViberText As String, Flash As Boolean, SendAt As Date) As String
        Dim root = Answer(Exchange("GET", Address & "?" & Query("user", UserName, "password", Password, "senderid", Sender, "mobiles", String.Join(",", Phones), "sms", Text,
            "unicode", If(SmsCost.GSMChar(Text), "0", "1"), "flash", If(Flash, "1", "0"),
            "scheduletime", If(IsScheduled(SendAt), SendAt.ToString("yyyy-MM-dd HH:mm"), Nothing))), Function(m) New SendSmsException(m))
        ' Ids keep the order of the sms elements. An answer with no sms element gives an empty
        ' string, not an exception.
        Return String.Join(",", root.Elements("sms").Select(Function(s) s.Element("messageid").Value))
    End Function

    Public Overrides Function Check(ID As String) As iSmsAccount.CheckResults
        ' The report address differs from the send address only while Address contains
        ' "sendsms.jsp"; otherwise Replace leaves it unchanged and the request goes to the send
        ' page.
        Dim root = Answer(Exchange("GET", Address.Replace("sendsms.jsp", "getdlr.jsp") & "?" & Query("user", UserName, "password", Password, "messageid", ID)),
                          Function(m) New CheckSmsException(m))
        Dim status = root.Element("dlr").Element("status").Value
        Return New iSmsAccount.CheckResults(ID, ToStatus(status), status)
    End Function

End Class
