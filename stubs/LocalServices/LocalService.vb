' Stand-in base of the local services: a path prefix, a handler, and the plain HTTP, JSON and SOAP replies they share.
Imports System.IO
Imports System.Text

Public MustInherit Class LocalService

    ''' <summary>
    ''' The path this service answers under, as "/navixy".
    ''' </summary>
    Public MustOverride ReadOnly Property Prefix As String

    ''' <summary>
    ''' Answers one request; path is what follows the prefix.
    ''' </summary>
    Public MustOverride Sub Handle(context As HttpListenerContext, path As String)

    Public Shared Function ReadBody(context As HttpListenerContext) As String
        Using reader As New StreamReader(context.Request.InputStream, Encoding.UTF8)
            Return reader.ReadToEnd()
        End Using
    End Function

    Public Shared Sub Reply(context As HttpListenerContext, status As Integer, contentType As String, body As String)
        Dim bytes = Encoding.UTF8.GetBytes(If(body, ""))
        context.Response.StatusCode = status
        context.Response.KeepAlive = False
        context.Response.ContentType = contentType & "; charset=utf-8"
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
    End Sub

    Public Shared Sub ReplyJson(context As HttpListenerContext, status As Integer, body As JToken)
        Reply(context, status, "application/json", body.ToString(Newtonsoft.Json.Formatting.None))
    End Sub

    Protected Shared ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"

    ''' <summary>
    ''' The operation element inside the SOAP body of the request.
    ''' </summary>
    Public Shared Function SoapOperation(context As HttpListenerContext) As XElement
        Return XDocument.Parse(ReadBody(context)).Root.Element(Soap + "Body").Elements().First()
    End Function

    Public Shared Sub ReplySoap(context As HttpListenerContext, content As XElement)
        Dim envelope As New XElement(Soap + "Envelope", New XElement(Soap + "Body", content))
        Reply(context, 200, "text/xml", envelope.ToString(SaveOptions.DisableFormatting))
    End Sub

    Public Shared Sub ReplySoapFault(context As HttpListenerContext, text As String)
        Dim fault As New XElement(Soap + "Fault", New XElement("faultcode", "soap:Server"), New XElement("faultstring", text), New XElement("detail"))
        Dim envelope As New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap.NamespaceName), New XElement(Soap + "Body", fault))
        Reply(context, 500, "text/xml", envelope.ToString(SaveOptions.DisableFormatting))
    End Sub

End Class
