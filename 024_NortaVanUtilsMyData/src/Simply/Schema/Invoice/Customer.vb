' Describes the customer part of an invoice as plain property classes shaped for System.Text.Json,
' with no behavior of their own. Customer holds a CustomerAddress and an optional DeliveryAddress,
' and the address classes share the same six string fields. JsonIgnore with WhenWritingNull leaves
' a property out of the written JSON when its value is Nothing, so callers decide which fields
' appear by leaving them unset. Properties without that attribute are still written when Nothing,
' as JSON null.
Imports System.Net.Http
Imports System.Text.Json
Imports System.Text.Json.Serialization
Imports System.Text.Encodings.Web
Imports NortaVan.Core.General

Namespace Simply.Schema.Invoice

    Public Class Customer
        Public Property CustomerName As String
        Public Property CustomerActivity As String
        Public Property CustomerAddress As CustomerAddress
        ''' <summary>
        ''' Of the Customer properties, only this one is left out when Nothing, so a customer
        ''' without a delivery address has no DeliveryAddress key at all, while a missing
        ''' CustomerAddress still appears as null.
        ''' </summary>
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property DeliveryAddress As DeliveryAddress
        ''' <summary>
        ''' A list that is Nothing is written as null, while an empty list is written as [].
        ''' </summary>
        Public Property CustomerPhones As List(Of String)

        Public Property CustomerEmails As List(Of String)
        Public Property CustomerCurrency As String
        Public Property CustomerVatNumber As String
        Public Property CustomerTaxAuthority As String
        Public Property CustomerManualNumber As String
        Public Property CustomerMobile As String
        ''' <summary>
        ''' Short is a value type, so the branch is always written, as 0 when never set, and must
        ''' fit between -32768 and 32767.
        ''' </summary>
        Public Property CustomerBranch As Short

        Public Property CustomField1 As String
        Public Property CustomField2 As String
        Public Property CustomField3 As String
        Public Property CustomField4 As String
        Public Property CustomField5 As String


        Public Property CustomerTypeId As String
    End Class
    Public Class DeliveryAddress

        ''' <summary>
        ''' Each field here is dropped when Nothing, so an address with only City set serializes as
        ''' an object with just that one key.
        ''' </summary>
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property Country As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property CountryCode As String

        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property City As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property Street As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property Number As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property Postal As String


    End Class
    Public Class CustomerAddress
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property Country As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property CountryCode As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property City As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property Street As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property Number As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property Postal As String
    End Class
    Public Class LoadingAddress
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property Country As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property CountryCode As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property City As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property Street As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property Number As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property Postal As String
    End Class


End Namespace
