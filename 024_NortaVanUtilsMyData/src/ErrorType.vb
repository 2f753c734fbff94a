' Binds an XML error element, reading its message and code children as plain strings.
Imports System.Xml.Serialization

<XmlRoot(ElementName:="error")>
Public Class ErrorType


    <XmlElement("message")>
    Public Property message() As String
    <XmlElement("code")>
    Public Property code() As String
End Class
