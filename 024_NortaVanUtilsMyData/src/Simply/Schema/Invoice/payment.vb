' Describes one payment entry of an invoice. The invoice keeps these in a List(Of payment), so it
' can carry several entries, and unset amounts stay at zero.
Option Strict On
Option Explicit On
Option Infer Off

Namespace Simply.Schema.Invoice
   Public Class payment
      Public Property PaymentMethodType As String
      Public Property PaymentMethodTypeCode As String
      Public Property PaymentAmount As Decimal
      Public Property tipAmount As Decimal
      Public Property PaymentNotes As String
      Public Property signature As String
      Public Property signatureAuthor As String
      Public Property transactionId As String
      Public Property terminalId As String
   End Class
End Namespace
