' Binds a continuationToken XML element, reading nextPartitionKey and nextRowKey as integers;
' non-numeric text makes deserialization fail.
Imports System.Xml.Serialization

<XmlRoot(ElementName:="continuationToken")>
Public Class continuationTokenType


    <XmlElement("nextPartitionKey")>
    Public Property nextPartitionKey() As Integer
    <XmlElement("nextRowKey")>
    Public Property nextRowKey() As Integer
End Class
