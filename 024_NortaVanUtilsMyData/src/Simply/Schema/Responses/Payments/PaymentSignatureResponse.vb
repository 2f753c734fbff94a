' Models a payment signature response: the outer response holds status, message and header, and
' its payload wraps the returned authorization signature.
Namespace Simply.Schema.Responses.Payments
    Public Class payload
        Public Property authorizationSignature As authorizationSignature
    End Class
    ''' <summary>
    ''' Every member is a String, so the signature, its hex form and the hash all stay as text.
    ''' </summary>
    Public Class authorizationSignature
        Public Property signature As String
        Public Property signatureHex As String
        Public Property hash As String
        Public Property inputFormatted As String
        Public Property uid As String
    End Class

    Public Class PaymentSignatureResponse
        Public Property payload As payload
        Public Property status As Integer
        Public Property message As String
        Public Property header As String
    End Class
End Namespace
