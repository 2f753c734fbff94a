' Property-only classes for the result of sending an invoice, with no logic. A sendResults holds a
' status, a message and raw request and response text, plus a payload. That payload wraps one data
' object with the invoice's identifiers and signatures, plus an error list.
Imports NortaVan.Utils.MyData.Simply.Schema.Invoice

Namespace Simply.Schema.Results
    Public Class data
        Public Property statusCode As String
        Public Property invoiceUid As String
        Public Property invoiceMark As String
        Public Property selfSignature As String
        Public Property signature As String
        Public Property authenticationCode As String
        Public Property invoiceURL As String
        Public Property isRetailInvoice As Boolean
        Public Property mydataInvoiceId As String
        Public Property payment As List(Of payment)
    End Class

    Public Class payload
        Public Property data As data
        Public Property mydataResponse As String
        ''' <summary>
        ''' Unlike the errors string on sendResults, this is a list of structured error objects.
        ''' </summary>
        Public Property errors As List(Of errors)
    End Class

    Public Class sendResults
        Public Property payload As payload
        Public Property status As Integer
        Public Property message As String
        Public Property header As String
        Public Property errors As String
        Public Property invoiceURL As String
        Public Property mydataRequest As String
        ''' <summary>
        ''' This and payload.mydataResponse are separate properties, and nothing here keeps them in
        ''' step.
        ''' </summary>
        Public Property mydataResponse As String

    End Class

End Namespace
