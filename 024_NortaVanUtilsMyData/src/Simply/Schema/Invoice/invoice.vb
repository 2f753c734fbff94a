' Models one invoice as a plain object graph made of header fields, the Issuer, Customer and
' LoadingAddress parts, lists of payments, line items and VAT analyses, and one Summary of totals.
' The properties only hold values and do no checking or computing, and the JsonIgnore attributes
' show that the graph is written with System.Text.Json.
Option Strict On
Option Explicit On
Option Infer Off

Namespace Simply.Schema.Invoice
   Public Class invoice
      Public Property ActionTypeId As Short
      ''' <summary>
      ''' Value-type properties such as InvoiceDate, ActionTypeId and the Boolean flags cannot be
      ''' Nothing, so if left unset they keep DateTime.MinValue, 0 or False.
      ''' </summary>
      Public Property InvoiceDate As DateTime
      Public Property InvoiceTypeCode As String
      Public Property InvoiceTypeName As String
      Public Property InvoiceTypeSeries As String
      Public Property InvoiceTypeSeriesName As String
      Public Property InvoiceTypeNumber As String
      Public Property InvoiceTypeNumberName As String
      Public Property Currency As String
      Public Property CurrencyCode As String
      Public Property IsRetailInvoice As Boolean
      Public Property IsDelayedInvoice As Boolean
      Public Property DelayedDocumentID As String
      Public Property selfPricing As Boolean
      Public Property vatPaymentSuspension As Boolean
      ''' <summary>
      ''' Because it is typed as Object, any value can be stored here, and the serializer writes it
      ''' according to its runtime type.
      ''' </summary>
      Public Property CorrelatedInvoices As Object
      Public Property CustomerComments As String
      Public Property transmissionFailure As String
      Public Property SubmissionToMyDATA As Boolean
      ''' <summary>
      ''' WhenWritingNull leaves dispatchDate and dispatchTime out of the output when they are
      ''' Nothing instead of writing null, but an empty string is still written.
      ''' </summary>
      <System.Text.Json.Serialization.JsonIgnore(Condition:=Text.Json.Serialization.JsonIgnoreCondition.WhenWritingNull)> Public Property dispatchDate As String
      <System.Text.Json.Serialization.JsonIgnore(Condition:=Text.Json.Serialization.JsonIgnoreCondition.WhenWritingNull)> Public Property dispatchTime As String
      Public Property vehicleNumber As String
      Public Property WebOrderNumber As String
      Public Property StoreComments As String
      Public Property movePurpose As String
      Public Property ShippingMethod As String
      Public Property Issuer As Issuer
      Public Property Customer As Customer
      ''' <summary>
      ''' No list is created here, so Payment, lstLineItem, VatAnalysis and Email start as Nothing
      ''' and must be assigned before items are added.
      ''' </summary>
      Public Property Payment As List(Of payment)
      Public Property lstLineItem As List(Of lstLineItem)
      Public Property Summary As Summary
      Public Property VatAnalysis As List(Of VatAnalysis)
      Public Property CustomField1 As String
      Public Property CustomField2 As String
      Public Property CustomField3 As String
      Public Property CustomField4 As String
      Public Property CustomField5 As String
      Public Property SendMethod As String
      Public Property Email As List(Of String)
      Public Property loadingAddress As LoadingAddress
   End Class
End Namespace
