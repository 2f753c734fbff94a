' Holds the fields of a payment signature request, with the identifiers and timestamp kept as
' text.
Namespace Simply.Schema.Requests.Payments
    Public Class PaymentSignatureRequest

        Public Property uid As String
        Public Property mark As String
        Public Property timeStamp As String
        ''' <summary>
        ''' All four amounts are Integer, so none of them can carry a fractional part.
        ''' </summary>
        Public Property amount As Integer
        Public Property netAmount As Integer
        Public Property vatAmount As Integer
        Public Property totalAmount As Integer
        Public Property terminalId As String
        Public Property paymentGateway As Integer
    End Class
End Namespace
