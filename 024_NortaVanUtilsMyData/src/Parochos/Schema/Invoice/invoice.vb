' Gathers a whole invoice for JSON exchange: parties, header, detail lines, payment methods, tax
' totals, correlated invoices, summary and publishing data. Issuer, counterpart, header, details,
' payment methods and summary carry no ignore attribute, so they follow the serializer's default
' null handling. The other reference members are dropped when null.
Imports System.Text.Json.Serialization

Namespace Parochos.Schema.Invoice
Public Class invoice

    Public Property issuer As issuer
    Public Property counterpart As counterpart

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property representative As representative

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property deliveryAddress As deliveryAddress

    Public Property invoiceHeader As invoiceHeader
    Public Property invoiceDetails As List(Of invoiceDetails)
    Public Property paymentMethods As List(Of paymentMethods)

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property taxesTotals As List(Of taxesTotals)

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property correlatedInvoices As List(Of correlatedInvoices)

    Public Property invoiceSummary As invoiceSummary

    ''' <summary>
    ''' WhenWritingDefault treats 0 as unset, so a publish type of 0 is never written and cannot be
    ''' told apart from a missing one.
    ''' </summary>
    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
    Public Property publishType As Integer

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property publishDetails As publishDetails

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property messages As List(Of messages)

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property delayedProcessCode As String

End Class
End Namespace
