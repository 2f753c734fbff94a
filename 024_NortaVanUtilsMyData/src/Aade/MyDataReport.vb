' Defines the XML shapes that XmlSerializer reads and writes for invoice lines, invoice summaries,
' income classifications, tax totals, ship data and response documents. Members marked XmlIgnore
' stay in memory only, so a line can carry fuel, withholding, stamp duty, fee and deduction data
' without writing it. Methods named ShouldSerialize plus a property name follow the XmlSerializer
' convention, so those elements are left out unless a value is present. A Response wraps a list of
' ResponseDoc entries, and each ResponseDoc can nest another Response.
Imports System.Xml.Serialization
Imports Microsoft.VisualBasic

Namespace Aade
    Public Class InvoiceRowType
        Public Property lineNumber As Integer
        <XmlIgnore()> Public Property recType As Integer
        <XmlIgnore()> Public Property fuelCode As String
        Public Property itemCode As String
            ''' <summary>
            ''' Leaves the itemCode element out when the code is null or empty. itemDescr below
            ''' follows the same rule.
            ''' </summary>
            Public Function ShouldSerializeitemCode() As Boolean
                Return Not String.IsNullOrEmpty(itemCode)
            End Function
        Public Property itemDescr As String
            Public Function ShouldSerializeitemDescr() As Boolean
                Return Not String.IsNullOrEmpty(itemDescr)
            End Function
        ''' <summary>
        ''' Leaves quantity out when it is zero or negative. For example, a service line with
        ''' quantity 0 writes no quantity element.
        ''' </summary>
        Public Function ShouldSerializequantity() As Boolean
            Return quantity > 0
        End Function

        Public Property quantity As Decimal
        ''' <summary>
        ''' Leaves measurementUnit out when it is 0 or below, so lines with no unit set omit the
        ''' element.
        ''' </summary>
        Public Function ShouldSerializemeasurementUnit() As Boolean
            Return measurementUnit > 0
        End Function
        Public Property measurementUnit As Integer
        <XmlIgnore()> Public Property invoiceDetailType As Integer
        Public Property netValue As Decimal
        Public Property vatCategory As Integer
        Public Property vatAmount As Decimal

        ''' <summary>
        ''' Holds the real value behind the string vatExemptionCategory property. Private members
        ''' are not serialized.
        ''' </summary>
        <XmlIgnore()> Private Property _VatExemptionCategory() As Integer?
            Get
                Return m_VatExemptionCategory
            End Get
            Set(value As Integer?)
                m_VatExemptionCategory = value
            End Set
        End Property
        Private m_VatExemptionCategory As Integer?
        ''' <summary>
        ''' Exposes the nullable integer as a string, so the element is omitted when no value is
        ''' set. For example, 7 is written as "7" and reading "7" stores 7. On read, any non-null
        ''' text is parsed with Integer.Parse, so an empty or non-numeric value throws instead of
        ''' clearing the value.
        ''' </summary>
        Public Property vatExemptionCategory() As String
            Get
                If _VatExemptionCategory.HasValue Then
                    Return _VatExemptionCategory.ToString
                Else
                    Return Nothing
                End If
            End Get
            Set(value As String)
                If Not Equals(value, Nothing) Then
                    _VatExemptionCategory = Integer.Parse(value)
                Else
                    _VatExemptionCategory = Nothing
                End If
            End Set
        End Property


        <XmlIgnore()> Public Property dienergia As String
        <XmlIgnore()> Public Property discountOption As Boolean
        <XmlIgnore()> Public Property withheldAmount As Decimal
        <XmlIgnore()> Public Property withheldPercentCategory As Integer
        <XmlIgnore()> Public Property stampDutyAmount As Decimal
        <XmlIgnore()> Public Property stampDutyPercentCategory As Integer
        <XmlIgnore()> Public Property feesAmount As Decimal
        <XmlIgnore()> Public Property feesPercentCategory As Integer
        <XmlIgnore()> Public Property otherTaxesPercentCategory As Integer
        <XmlIgnore()> Public Property otherTaxesAmount As Decimal
        <XmlIgnore()> Public Property deductionsAmount As Decimal
        <XmlIgnore()> Public Property lineComments As String
        ''' <summary>
        ''' Only lineNumber, the item fields, quantity, unit, net value, VAT fields and the two
        ''' classification objects reach the XML. A null classification object writes no element.
        ''' </summary>
        Public Property incomeClassification As IncomeClassificationType
        Public Property expensesClassification As ExpensesClassificationType

    End Class
    <XmlRoot(ElementName:="InvoiceSummaryType")> Public Class InvoiceSummaryType

        Public Property totalNetValue As Decimal
        Public Property totalVatAmount As Decimal
        Public Property totalWithheldAmount As Decimal
        Public Property totalFeesAmount As Decimal
        Public Property totalStampDutyAmount As Decimal
        Public Property totalOtherTaxesAmount As Decimal
        Public Property totalDeductionsAmount As Decimal
        Public Property totalGrossValue As Decimal
        ''' <summary>
        ''' With XmlElement on a list, each item becomes a repeated incomeClassification element
        ''' with no wrapping container. expensesClassification below works the same way.
        ''' </summary>
        <XmlElement(ElementName:="incomeClassification")> Public Property incomeClassification As List(Of IncomeClassificationType)
        <XmlElement(ElementName:="expensesClassification")> Public Property expensesClassification As List(Of ExpensesClassificationType)

    End Class
    <XmlRoot(ElementName:="IncomeClassificationType")> Public Class IncomeClassificationType

        ''' <summary>
        ''' All three written values are qualified with a separate classification namespace, so they
        ''' appear with their own namespace prefix. id is for in-memory use only.
        ''' </summary>
        <XmlElement("classificationType", Namespace:="https://www.aade.gr/myDATA/incomeClassificaton/v1.0")> Public Property classificationType As String
        <XmlElement("classificationCategory", Namespace:="https://www.aade.gr/myDATA/incomeClassificaton/v1.0")> Public Property classificationCategory As String
        <XmlElement("amount", Namespace:="https://www.aade.gr/myDATA/incomeClassificaton/v1.0")> Public Property amount As Decimal
        <XmlIgnore()> Public Property id As String
    End Class
    ''' <summary>
    ''' The XML root name differs from the class name. Only taxType and taxAmount are serialized.
    ''' </summary>
    <XmlRoot(ElementName:="TaxTotalsType")> Public Class TaxesType

        Public Property taxType As String
        <XmlIgnore()> Public Property taxCategory As String
        <XmlIgnore()> Public Property underlyingValue As Decimal
        Public Property taxAmount As Decimal
        <XmlIgnore()> Public Property id As String
    End Class
    <XmlRoot(ElementName:="ShipType")> Public Class ShipType

        Public Property applicationId As String
        Public Property applicationDate As String
        Public Property doy As String
        Public Property shipID As String
    End Class
    <XmlRoot(ElementName:="ResponseDoc")> Public Class Response

        ''' <summary>
        ''' Each ResponseDoc is written as a repeated response element directly under the root.
        ''' </summary>
        <XmlElement(ElementName:="response")> Public Property response As List(Of ResponseDoc)
    End Class
    Public Class ResponseDoc

        <XmlElement(ElementName:="response")> Public Property invoice As Response
        ''' <summary>
        ''' A public field with a preset value, written as an xsi:schemaLocation attribute on every
        ''' serialized ResponseDoc.
        ''' </summary>
        <XmlAttribute("schemaLocation", Namespace:="http://www.w3.org/2001/XMLSchema-instance")> Public xsiSchemaLocation As String = "http://www.aade.gr/myDATA/invoice/v1.0/InvoicesDoc-v1.0.4"
        Public Property index As Integer
        Public Property statusCode As String
        Public Property invoiceUid As String
        Public Property invoiceMark As Long
        Public Property classificationMark As Long
        Public Property authenticationCode As String
        Public Property cancellationMark As Long
        Public Property qrUrl As String
        ''' <summary>
        ''' Written as an errors wrapper element that holds one error element for each ErrorType in
        ''' the list.
        ''' </summary>
        <XmlArrayItem("error")>
        Public Property errors As List(Of ErrorType)

    End Class

End Namespace
