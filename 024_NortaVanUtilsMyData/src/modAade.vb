' Defines the classes that XmlSerializer turns into an invoice XML document. InvoicesDoc is the
' root and holds one or more AadeBookInvoiceType entries, each built from a header, parties, rows
' and a summary. Properties marked XmlIgnore are kept on the objects but never written to the XML,
' so callers can carry extra data without it reaching the output.
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Web

Imports System.Xml
Imports System.Xml.Serialization

Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects

''' <summary>
''' When nested, each object is written under its property name, so XmlRoot only applies when this
''' class is serialized on its own.
''' </summary>
<XmlRoot(ElementName:="invoice")>
Public Class AadeBookInvoiceType

    ''' <summary>
    ''' The identifiers and transmission results held here, down to transmissionFailure, are ignored
    ''' by the serializer and stay in memory only.
    ''' </summary>
    <XmlIgnore()>
    Public Property uid As String

    <XmlIgnore()>
    Public Property mark As Long?

    <XmlIgnore()>
    Public Property canceledByMark As Long?

    <XmlIgnore()>
    Public Property authenticationCode As String

    <XmlIgnore()>
    Public Property transmissionFailure As Byte?

    Public Property issuer As PartyType

    Public Property counterpart As PartyType

    Public Property invoiceHeader As InvoiceHeaderType

    ''' <summary>
    ''' Without an XmlElement attribute, the list gets a wrapping paymentMethods element, and each
    ''' item is named after its class.
    ''' </summary>
    Public Property paymentMethods As List(Of paymentMethodDetails)

    ''' <summary>
    ''' XmlElement flattens the list, so two rows produce two sibling invoiceDetails elements and no
    ''' wrapper.
    ''' </summary>
    <XmlElement(ElementName:="invoiceDetails")>
    Public Property invoiceDetails As List(Of InvoiceRowType)

    <XmlIgnore()>
    Public Property taxesTotals As TaxesType

    Public Property invoiceSummary As InvoiceSummaryType

End Class

''' <summary>
''' Only postalCode and city are written, and street and number are dropped.
''' </summary>
<XmlRoot(ElementName:="AddressType")>
Public Class AddressType

    <XmlIgnore()>
    Public Property street As String

    <XmlIgnore()>
    Public Property number As String

    Public Property postalCode As String

    Public Property city As String

End Class

<XmlRoot(ElementName:="IncomeClassificationType")>
Public Class IncomeClassificationType

    ''' <summary>
    ''' These three elements are written in their own namespace, separate from the rest of the
    ''' invoice.
    ''' </summary>
    <XmlElement("classificationType", Namespace:="https://www.aade.gr/myDATA/incomeClassificaton/v1.0")>
    Public Property classificationType As String

    <XmlElement("classificationCategory", Namespace:="https://www.aade.gr/myDATA/incomeClassificaton/v1.0")>
    Public Property classificationCategory As String

    <XmlElement("amount", Namespace:="https://www.aade.gr/myDATA/incomeClassificaton/v1.0")>
    Public Property amount As Decimal

    <XmlIgnore()>
    Public Property id As String

End Class


<XmlRoot(ElementName:="InvoiceHeaderType")>
Public Class InvoiceHeaderType

    Public Property series As String

    Public Property aa As String

    ''' <summary>
    ''' issueDate is a String, so the caller must supply it already formatted.
    ''' </summary>
    Public Property issueDate As String

    Public Property invoiceType As String

    <XmlIgnore()>
    Public Property vatPaymentSuspension As String

    Public Property currency As String

    <XmlIgnore()>
    Public Property exchangeRate As Decimal

    <XmlIgnore()>
    Public Property correlatedInvoices As Long

    <XmlIgnore()>
    Public Property selfPricing As Boolean

    <XmlIgnore()>
    Public Property dispatchDate As String

    <XmlIgnore()>
    Public Property dispatchTime As String

    <XmlIgnore()>
    Public Property vehicleNumber As String

    <XmlIgnore()>
    Public Property movePurpose As String

    <XmlIgnore()>
    Public Property fuelInvoice As String

End Class

Public Class InvoiceRowType

    ''' <summary>
    ''' lineNumber, netValue, vatCategory and vatAmount are value types, so they are always written,
    ''' even when they are zero.
    ''' </summary>
    Public Property lineNumber As Integer

    <XmlIgnore()>
    Public Property recType As Integer

    <XmlIgnore()>
    Public Property fuelCode As String

    <XmlIgnore()>
    Public Property quantity As Decimal

    <XmlIgnore()>
    Public Property measurementUnit As Integer

    <XmlIgnore()>
    Public Property invoiceDetailType As Integer

    Public Property netValue As Decimal

    Public Property vatCategory As Integer

    Public Property vatAmount As Decimal

    <XmlIgnore()>
    Public Property vatExemptionCategory As Integer

    <XmlIgnore()>
    Public Property dienergia As String

    <XmlIgnore()>
    Public Property discountOption As Boolean

    <XmlIgnore()>
    Public Property withheldAmount As Decimal

    <XmlIgnore()>
    Public Property withheldPercentCategory As Integer

    <XmlIgnore()>
    Public Property stampDutyAmount As Decimal

    <XmlIgnore()>
    Public Property stampDutyPercentCategory As Integer

    <XmlIgnore()>
    Public Property feesAmount As Decimal

    <XmlIgnore()>
    Public Property feesPercentCategory As Integer

    <XmlIgnore()>
    Public Property otherTaxesPercentCategory As Integer

    <XmlIgnore()>
    Public Property otherTaxesAmount As Decimal

    <XmlIgnore()>
    Public Property deductionsAmount As Decimal

    <XmlIgnore()>
    Public Property lineComments As String

    ''' <summary>
    ''' A null classification object is left out of the output.
    ''' </summary>
    Public Property incomeClassification As IncomeClassificationType

    Public Property expensesClassification As ExpensesClassificationType

End Class

Public Class InvoicesDoc

    <XmlElement(ElementName:="invoice")>
    Public Property invoice As List(Of AadeBookInvoiceType)

    ''' <summary>
    ''' This field is written as an xsi:schemaLocation attribute on the InvoicesDoc root and
    ''' defaults to the value shown unless it is reassigned.
    ''' </summary>
    <XmlAttribute("schemaLocation", Namespace:="http://www.w3.org/2001/XMLSchema-instance")>
    Public xsiSchemaLocation As String = "http://www.aade.gr/myDATA/invoice/v1.0/InvoicesDoc-v1.0.3"

End Class
