' Defines invoice data shapes for System.Text.Json. invoice84 gathers header fields with line
' items, customer, issuer, payments, summary and VAT analysis. CompanyAddress holds address parts,
' and each part is left out of the JSON when it is null.
Imports System.Text.Json.Serialization

Namespace Simply.Schema.Invoice

    Public Class invoice84
        ''' <summary>
        ''' No property here has a JsonIgnore attribute, so unset lists and objects such as Customer
        ''' are written as null.
        ''' </summary>
        Public Property series As String
        Public Property aa As Integer
        Public Property dispatchDate As String
        Public Property dispatchTime As String
        Public Property movePurpose As String
        Public Property IsDelayedInvoice As Boolean
        ''' <summary>
        ''' InvoiceDate is a DateTime, unlike dispatchDate and dispatchTime, which are strings. Its
        ''' JSON text therefore follows the serializer's date format.
        ''' </summary>
        Public Property InvoiceDate As DateTime
        Public Property EInvoiceTypeCode As String
        Public Property EInvoiceIncomeClassTypeCode As String
        Public Property TotalMasterDiscountAmount As Decimal
        Public Property lstLineItem As List(Of lstLineItem)
        Public Property Customer As Customer
        Public Property MyDATACompanySetting As MyDATACompanySetting
        Public Property Issuer As Issuer
        Public Property Payment As List(Of payment)
        Public Property Summary As Summary
        Public Property VatAnalysis As List(Of VatAnalysis)
        Public Property SendMethod As String
        Public Property Email As List(Of String)
        Public Property SubmissionToMyDATA As Boolean

    End Class

    Public Class CompanyAddress
        ''' <summary>
        ''' WhenWritingNull drops a part only when it is Nothing. Any non-null value is written as
        ''' it is.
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


End Namespace
