' Binds one expense classification line to XML, putting type, category and amount in the
' expensesClassificaton v1.0 namespace, so elements in any other namespace are not bound.
Imports System.Xml.Serialization

<XmlRoot(ElementName:="ExpensesClassificationType")>
Public Class ExpensesClassificationType


    <XmlElement("classificationType", Namespace:="https://www.aade.gr/myDATA/expensesClassificaton/v1.0")>
    Public Property classificationType() As String
    <XmlElement("classificationCategory", Namespace:="https://www.aade.gr/myDATA/expensesClassificaton/v1.0")>
    Public Property classificationCategory() As String
    <XmlElement("amount", Namespace:="https://www.aade.gr/myDATA/expensesClassificaton/v1.0")>
    Public Property amount() As Decimal
    ''' <summary>
    ''' XmlIgnore keeps this out of the XML, so it exists only in memory and is lost on a serialize
    ''' and deserialize round trip.
    ''' </summary>
    <XmlIgnore>
    Public Property id() As String
End Class
