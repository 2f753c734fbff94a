' Maps an XML RequestedDoc document. It holds a continuation token, an invoices document,
' cancelled invoices, and mark and date fields, all bound through public members.
Imports System.Xml.Serialization

Namespace Aade.Schema.Invoice
   <Serializable()>
   <XmlRoot(ElementName:="RequestedDoc")>
   Public Class RequestedDoc

      <XmlAttribute("schemaLocation", Namespace:="http://www.w3.org/2001/XMLSchema-instance")>
      Public xsiSchemaLocation As String = "http://www.aade.gr/myDATA/invoice/v1.0/InvoicesDoc-v1.0.4"

      Public Property continuationToken As continuationTokenType

      <XmlElement(ElementName:="invoicesDoc")>
      Public Property invoicesDoc As NortaVan.Utils.MyData.Aade.Schema.Invoice.InvoicesDoc

      ''' <summary>
      ''' Each cancelled invoice becomes its own cancelledInvoicesDoc element directly under the
      ''' root.
      ''' </summary>
      <XmlElement(ElementName:="cancelledInvoicesDoc")>
      Public Property cancelledInvoicesDoc As List(Of CancelledInvoiceType)

      ''' <summary>
      ''' These three are non-nullable value types, so they are always written, as zero or
      ''' DateTime.MinValue when left unset.
      ''' </summary>
      Public Property invoiceMark As Long
      Public Property cancellationMark As Long
      Public Property cancellationDate As DateTime

   End Class
End Namespace
