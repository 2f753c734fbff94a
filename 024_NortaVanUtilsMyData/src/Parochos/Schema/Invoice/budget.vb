' Holds a budget type code and identifier; a zero type or null identifier is omitted from
' serialized JSON.
Imports System.Text.Json.Serialization

Namespace Parochos.Schema.Invoice
Public Class budget

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
    Public Property type As Integer

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property identifier As String

End Class
End Namespace
