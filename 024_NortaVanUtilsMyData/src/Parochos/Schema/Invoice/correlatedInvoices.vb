' Refers to a related invoice by external system id and mark; a null id or zero mark is left out
' when serializing.
Imports System.Text.Json.Serialization

Namespace Parochos.Schema.Invoice
Public Class correlatedInvoices

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property extSystemId As String

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
    Public Property mark As Int64

End Class
End Namespace
