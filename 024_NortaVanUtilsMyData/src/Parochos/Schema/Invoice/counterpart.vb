' Adds a name and an optional email to the inherited issuer fields; email is omitted from JSON
' when null.
Imports System.Text.Json.Serialization

Namespace Parochos.Schema.Invoice
Public Class counterpart
    Inherits issuer
    Public Property name As String

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property email As String

End Class
End Namespace
