' Shapes a payment-method record tied to an invoice mark, for XML serialization under a
' paymentMethods root.
Imports System.Xml.Serialization

Namespace Aade.Schema.Invoice
   <XmlRoot(ElementName:="paymentMethods")>
   Public Class PaymentMethodType

      Public Property invoiceMark() As Long
      ''' <summary>
      ''' Nullable, unlike invoiceMark, so this mark can be left unset.
      ''' </summary>
      Public Property paymentMethodMark() As Long?
      Public Property entityVatNumber As String
      Public Property paymentMethodDetails() As paymentMethodDetails

   End Class
End Namespace
