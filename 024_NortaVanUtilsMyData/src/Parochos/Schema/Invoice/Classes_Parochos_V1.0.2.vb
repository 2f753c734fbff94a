' Defines plain data classes that System.Text.Json turns into the nested JSON of an invoice, with
' InvoiceWrapper placing an invoice under one top-level key. The classes hold no logic and share
' no state: callers fill the properties and pass the objects to the serializer. Under default
' options each property name becomes the JSON key exactly as written, so renaming a property
' changes the output. WhenWritingNull skips Nothing, WhenWritingDefault skips zero, False or unset
' values, and unmarked properties are always written.
Imports System.Text.Json.Serialization
Imports NortaVan.Utils.MyData.Parochos.Schema

Namespace Parochos.Schema.Invoice

#Region "Sender Classes"

    ''' <summary>
    ''' vatNumber and country have no ignore condition, so when they are Nothing they still appear
    ''' as null, while the unset address parts are left out.
    ''' </summary>
    Public Class issuer

        Public Property vatNumber As String
        ''' <summary>
        ''' A branch of 0 is the Integer default and is omitted; any other value, negative included,
        ''' is written.
        ''' </summary>
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property branch As Integer
        Public Property country As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property city As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property street As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property streetNumber As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property postalCode As String

    End Class

    Public Class invoiceHeader

        Public Property series As String
        Public Property aa As Long
        Public Property issueDate As String
        ''' <summary>
        ''' For a Date the default is the minimum date, and only that exact value is omitted.
        ''' </summary>
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property dueDate As Date
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property paymentTerms As String
        ''' <summary>
        ''' On a String, WhenWritingDefault acts like WhenWritingNull because a reference type
        ''' defaults to Nothing; an empty string is still written.
        ''' </summary>
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property dispatchDate As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property invoiceCode As String
        Public Property invoiceType As String
        Public Property invoiceTypeUbl As String
        Public Property currency As String

        ''' <summary>
        ''' False flags and a movePurpose of 0 are dropped, so 0 can never be sent for movePurpose.
        ''' </summary>
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property selfPricing As Boolean
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property movePurpose As Integer
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property fuelInvoice As Boolean

    End Class

    Public Class invoiceDetails

        ''' <summary>
        ''' lineNumber and recType disappear at 0, so numbering lines from 1 keeps them in the
        ''' output.
        ''' </summary>
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property lineNumber As Integer
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property recType As Integer
        ''' <summary>
        ''' Unmarked decimals always serialize, so a zero quantity is written as 0, while a zero
        ''' quantity15 is dropped.
        ''' </summary>
        Public Property quantity As Decimal
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property quantity15 As Decimal

        Public Property entityName As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property invoiceDetailType As Integer
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property fuelCode As Integer
        Public Property netValue As Decimal
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property totalValue As Decimal
        ''' <summary>
        ''' Category and unit codes are written even at 0, whereas vatExemption is dropped at 0.
        ''' </summary>
        Public Property vatCategory As Integer
        Public Property vatCategoryUbl As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property vatExemption As Integer
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property vatExemptionUbl As String
        Public Property vatAmount As Decimal
        Public Property vatPercent As Decimal
        Public Property measurementUnit As Integer
        Public Property measurementUnitUbl As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property lineComments As String

        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property classificationCategory As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property classificationType As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property classificationVatType As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property cpvCode As String

        ''' <summary>
        ''' For an object property this is skipped only when Nothing; an empty taxInfo instance
        ''' still serializes as an object.
        ''' </summary>
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property taxInfo As taxInfo
    End Class

    Public Class invoiceSummary

        ''' <summary>
        ''' A summary with zero net and VAT totals emits only totalValue.
        ''' </summary>
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property totalNetValue As Decimal
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property totalVatAmount As Decimal
        Public Property totalValue As Decimal

    End Class

    Public Class publishDetails

        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property contractingAuthorityID As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property contractIdentifier As String
        ''' <summary>
        ''' With all three fields Nothing, publishDetails serializes as an empty object.
        ''' </summary>
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property budget As budget

    End Class

    Public Class representative

        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property vatNumber As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property name As String

    End Class

    Public Class messages

        Public Property type As Integer
        Public Property recipients As String

        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property cc As String
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property templateIdentifier As String
    End Class

    ''' <summary>
    ''' Neither field has an ignore condition, so an unset payment still writes type 0 and amount 0.
    ''' </summary>
    Public Class paymentMethods
        Public Property type As Integer
        Public Property amount As Decimal
    End Class

    ''' <summary>
    ''' With no properties, an instance serializes as an empty JSON object.
    ''' </summary>
    Public Class paymentTokens
    End Class

    ''' <summary>
    ''' A Nothing invoice is written as null, since the property has no ignore condition.
    ''' </summary>
    Public Class InvoiceWrapper
        Public Property invoice As invoice
    End Class
#End Region

End Namespace
