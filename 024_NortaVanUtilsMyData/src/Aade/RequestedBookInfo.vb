' Maps an XML RequestedBookInfo document, which holds an optional continuation token and a set of
' bookInfo records.
Imports System.Xml.Serialization

Namespace Aade
   <Serializable()>
   <XmlRoot(ElementName:="RequestedBookInfo")>
   Public Class RequestedBookInfo

      <XmlAttribute("schemaLocation", Namespace:="http://www.w3.org/2001/XMLSchema-instance")>
      Public xsiSchemaLocation As String = "http://www.aade.gr/myDATA/invoice/v1.0/InvoicesDoc-v1.0.4"

      Public Property continuationToken As continuationTokenType

      ''' <summary>
      ''' Placing XmlElement on a List writes each item as a sibling bookInfo element, with no
      ''' wrapping list element.
      ''' </summary>
      <XmlElement(ElementName:="bookInfo")>
      Public Property bookInfo As List(Of bookInfo)

   End Class
End Namespace
