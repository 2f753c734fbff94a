' Holds an address as six text fields, each skipped when null during JSON serialization.
Imports System.Text.Json.Serialization

Namespace Parochos.Schema.Invoice
Public Class deliveryAddress

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property country As String

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property city As String

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property street As String

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property streetNumber As String

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property postalCode As String

    ''' <summary>
    ''' Because no field is required, a partly filled address writes only the parts that were set,
    ''' and an empty instance serializes as an empty object.
    ''' </summary>
    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property partyName As String

End Class
End Namespace
