' Defines the invoice object model that XmlSerializer and System.Text.Json map to and from text.
' An InvoicesDoc holds AadeBookInvoiceType records, and each record links issuer and counterpart
' parties (PartyType, AddressType), a header (InvoiceHeaderType, which can nest
' OtherDeliveryNoteHeaderType and EntityType), payment lines, detail rows, tax totals and a
' summary. Attributes and public ShouldSerialize methods decide what goes into the XML, and
' XmlSerializer finds each of those methods by its name. XmlIgnore members stay in memory and in
' JSON, and guarded members drop out when empty or false. JSON ignores those guards, and no setter
' validates or converts values.
Imports System.Text.Encodings.Web
Imports System.Text.Json
Imports System.Text.Json.Serialization
Imports System.Xml.Serialization

Namespace Aade.Schema.Invoice

    ''' <summary>
    ''' Shipment part of a delivery-note header: loading and delivery addresses plus starting and
    ''' completing branch numbers, reached through InvoiceHeaderType.otherDeliveryNoteHeader.
    ''' </summary>
    Public Class OtherDeliveryNoteHeaderType

        ''' <summary>
        ''' Nothing leaves the address element out. A set address is written under AddressType's
        ''' rules, which drop its empty parts, so an address with only a city becomes a single city
        ''' child.
        ''' </summary>
        Private _loadingAddress As AddressType
        Private _deliveryAddress As AddressType
        ''' <summary>
        ''' Branch numbers are Integers with no ShouldSerialize guard, so XmlSerializer always
        ''' writes both; a branch never assigned appears as 0.
        ''' </summary>
        Private _startShippingBranch As Integer
        Private _completeShippingBranch As Integer

        Public Property loadingAddress() As AddressType
            Get
                Return Me._loadingAddress
            End Get
            Set(value As AddressType)
                Me._loadingAddress = value
            End Set
        End Property

        Public Property deliveryAddress() As AddressType
            Get
                Return Me._deliveryAddress
            End Get
            Set(value As AddressType)
                Me._deliveryAddress = value
            End Set
        End Property

        Public Property startShippingBranch() As Integer
            Get
                Return Me._startShippingBranch
            End Get
            Set(value As Integer)
                Me._startShippingBranch = value
            End Set
        End Property

        Public Property completeShippingBranch() As Integer
            Get
                Return Me._completeShippingBranch
            End Get
            Set(value As Integer)
                Me._completeShippingBranch = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Standalone wrapper whose root element is paymentMethods. The XmlElement attribute on its
    ''' list makes each entry a sibling paymentMethodDetails element directly inside that root, with
    ''' no extra container between them.
    ''' </summary>
    <System.Xml.Serialization.XmlRootAttribute(ElementName:="paymentMethods")>
    Public Class PaymentMethods

        Private paymentMethodDetailsField As List(Of paymentMethodDetails)

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="paymentMethodDetails")>
        Public Property paymentMethodDetails() As List(Of paymentMethodDetails)
            Get
                Return Me.paymentMethodDetailsField
            End Get
            Set(value As List(Of paymentMethodDetails))
                Me.paymentMethodDetailsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One invoice record, named invoice both as a root (XmlRoot) and as an InvoicesDoc entry (that
    ''' list's XmlElement). Six members carry XmlIgnore: uid, mark, canceledByMark,
    ''' authenticationCode, transmissionFailure and qrCodeUrl. They can be set in code but never
    ''' appear in the XML, and of these only canceledByMark and qrCodeUrl are also kept out of JSON.
    ''' </summary>
    <System.Xml.Serialization.XmlRootAttribute(ElementName:="invoice")>
    Public Class AadeBookInvoiceType

        Private uidField As String
        ''' <summary>
        ''' Nullable, so a record without a mark holds Nothing instead of 0; with default
        ''' System.Text.Json options it is written as null.
        ''' </summary>
        Private markField As Nullable(Of Long)
        Private canceledByMarkField As Nullable(Of Long)
        Private authenticationCodeField As String
        ''' <summary>
        ''' Nullable byte: Nothing means no value is recorded, and any value set must fit the Byte
        ''' range 0 to 255.
        ''' </summary>
        Private transmissionFailureField As Nullable(Of Byte)
        Private issuerField As PartyType
        Private counterpartField As PartyType
        Private invoiceHeaderField As InvoiceHeaderType
        Private paymentMethodsField As List(Of paymentMethodDetails)
        Private invoiceDetailsField As List(Of InvoiceRowType)
        Private taxesTotalsField As TaxesType
        Private invoiceSummaryField As InvoiceSummaryType
        Private qrCodeUrlField As String

        <XmlIgnore>
        Public Property uid() As String
            Get
                Return Me.uidField
            End Get
            Set(value As String)
                Me.uidField = value
            End Set
        End Property

        <XmlIgnore>
        Public Property mark() As Nullable(Of Long)
            Get
                Return Me.markField
            End Get
            Set(value As Nullable(Of Long))
                Me.markField = value
            End Set
        End Property

        ''' <summary>
        ''' Ignored by both serializers, so this value lives only in memory and is lost on any XML
        ''' or JSON round trip; a deserialized invoice has Nothing here.
        ''' </summary>
        <XmlIgnore()>
        <JsonIgnore>
        Public Property canceledByMark() As Nullable(Of Long)
            Get
                Return Me.canceledByMarkField
            End Get
            Set(value As Nullable(Of Long))
                Me.canceledByMarkField = value
            End Set
        End Property

        <XmlIgnore>
        Public Property authenticationCode() As String
            Get
                Return Me.authenticationCodeField
            End Get
            Set(value As String)
                Me.authenticationCodeField = value
            End Set
        End Property

        <XmlIgnore>
        Public Property transmissionFailure() As Nullable(Of Byte)
            Get
                Return Me.transmissionFailureField
            End Get
            Set(value As Nullable(Of Byte))
                Me.transmissionFailureField = value
            End Set
        End Property

        Public Property issuer() As PartyType
            Get
                Return Me.issuerField
            End Get
            Set(value As PartyType)
                Me.issuerField = value
            End Set
        End Property

        Public Property counterpart() As PartyType
            Get
                Return Me.counterpartField
            End Get
            Set(value As PartyType)
                Me.counterpartField = value
            End Set
        End Property

        Public Property invoiceHeader() As InvoiceHeaderType
            Get
                Return Me.invoiceHeaderField
            End Get
            Set(value As InvoiceHeaderType)
                Me.invoiceHeaderField = value
            End Set
        End Property

        ''' <summary>
        ''' Without an XmlElement attribute the list is written as one paymentMethods container with
        ''' a child per entry, named after the paymentMethodDetails type.
        ''' ShouldSerializepaymentMethods decides whether the container is written at all.
        ''' </summary>
        Public Property paymentMethods() As List(Of paymentMethodDetails)
            Get
                Return Me.paymentMethodsField
            End Get
            Set(value As List(Of paymentMethodDetails))
                Me.paymentMethodsField = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike paymentMethods, XmlElement makes each row its own invoiceDetails element directly
        ''' under invoice with no wrapper. Three rows give three sibling invoiceDetails elements,
        ''' and a null or empty list gives none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("invoiceDetails")>
        Public Property invoiceDetails() As List(Of InvoiceRowType)
            Get
                Return Me.invoiceDetailsField
            End Get
            Set(value As List(Of InvoiceRowType))
                Me.invoiceDetailsField = value
            End Set
        End Property

        Public Property taxesTotals() As TaxesType
            Get
                Return Me.taxesTotalsField
            End Get
            Set(value As TaxesType)
                Me.taxesTotalsField = value
            End Set
        End Property

        Public Property invoiceSummary() As InvoiceSummaryType
            Get
                Return Me.invoiceSummaryField
            End Get
            Set(value As InvoiceSummaryType)
                Me.invoiceSummaryField = value
            End Set
        End Property

        ''' <summary>
        ''' δεν το αποστέλλουμε στην Aade
        ''' </summary>
        <XmlIgnore>
        <JsonIgnore>
        Public Property qrCodeUrl() As String
            Get
                Return Me.qrCodeUrlField
            End Get
            Set(value As String)
                Me.qrCodeUrlField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer calls this by name before writing paymentMethods. AndAlso short-circuits,
        ''' so Count is never read on a null list. Nothing or 0 entries give False and no element at
        ''' all, not even an empty container, while 2 entries give True.
        ''' </summary>
        Public Function ShouldSerializepaymentMethods() As Boolean
            Return Not Object.Equals(paymentMethods, Nothing) AndAlso paymentMethods.Count > 0
        End Function

    End Class

    ''' <summary>
    ''' Street, number, postal code and city are held as free text; no format is checked, so a
    ''' postal code is written exactly as assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlRootAttribute(ElementName:="AddressType")>
    Public Class AddressType
        Private streetField As String

        Private numberField As String

        Private postalCodeField As String

        Private cityField As String

        Public Property street() As String
            Get
                Return Me.streetField
            End Get
            Set(ByVal value As String)
                Me.streetField = value
            End Set
        End Property

        Public Property number() As String
            Get
                Return Me.numberField
            End Get
            Set(ByVal value As String)
                Me.numberField = value
            End Set
        End Property

        Public Property postalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set(ByVal value As String)
                Me.postalCodeField = value
            End Set
        End Property

        Public Property city() As String
            Get
                Return Me.cityField
            End Get
            Set(ByVal value As String)
                Me.cityField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer already skips a null string; this guard also drops the empty string, so
        ''' street = "" writes no street element rather than an empty one.
        ''' </summary>
        Public Function ShouldSerializestreet() As Boolean
            Return Not String.IsNullOrEmpty(street)
        End Function

        ''' <summary>
        ''' Same null-or-empty test: number = "" is left out, but a single space is not empty and is
        ''' written as is.
        ''' </summary>
        Public Function ShouldSerializenumber() As Boolean
            Return Not String.IsNullOrEmpty(number)
        End Function

        Public Function ShouldSerializepostalCode() As Boolean
            Return Not String.IsNullOrEmpty(postalCode)
        End Function

        Public Function ShouldSerializecity() As Boolean
            Return Not String.IsNullOrEmpty(city)
        End Function
    End Class

    ''' <summary>
    ''' Header data of an invoice. Eight properties carry XmlIgnore: vatPaymentSuspension,
    ''' exchangeRate, selfPricing, vehicleNumber, fuelInvoice, specialInvoiceCategory,
    ''' invoiceVariationType and otherCorrelatedEntities. They are held in memory and in JSON but
    ''' never written to the XML, so setting them changes no XML output.
    ''' </summary>
    <System.Xml.Serialization.XmlRootAttribute(ElementName:="InvoiceHeaderType")>
    Public Class InvoiceHeaderType
        Private seriesField As String
        Private aaField As String

        ''' <summary>
        ''' Dates and times are kept as strings, so the text assigned is written unchanged; nothing
        ''' in this class parses or formats it.
        ''' </summary>
        Private issueDateField As String

        Private invoiceTypeField As String

        Private vatPaymentSuspensionField As String

        Private currencyField As String

        ''' <summary>
        ''' Value type with no nullable form, so an unset rate reads as 0 rather than Nothing, and
        ''' JSON writes 0.
        ''' </summary>
        Private exchangeRateField As Decimal

        Private correlatedInvoicesField As String

        Private selfPricingField As Boolean

        Private dispatchDateField As String

        Private dispatchTimeField As String

        Private vehicleNumberField As String

        Private movePurposeField As String

        Private fuelInvoiceField As String

        Private specialInvoiceCategoryField As Integer

        Private invoiceVariationTypeField As Integer

        Private otherCorrelatedEntitiesField As EntityType

        Private otherDeliveryNoteHeaderField As OtherDeliveryNoteHeaderType

        Private isDeliveryNoteField As Boolean

        Private otherMovePurposeTitleField As String

        Private thirdPartyCollectionField As String

        Public Property series() As String
            Get
                Return Me.seriesField
            End Get
            Set(ByVal value As String)

                Me.seriesField = value
            End Set
        End Property

        Public Property aa() As String
            Get
                Return Me.aaField
            End Get
            Set(ByVal value As String)

                Me.aaField = value
            End Set
        End Property

        Public Property issueDate() As String
            Get
                Return Me.issueDateField
            End Get
            Set(ByVal value As String)
                Me.issueDateField = value
            End Set
        End Property

        Public Property invoiceType() As String
            Get
                Return Me.invoiceTypeField
            End Get
            Set(ByVal value As String)
                Me.invoiceTypeField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property vatPaymentSuspension() As String
            Get
                Return Me.vatPaymentSuspensionField
            End Get
            Set(ByVal value As String)
                Me.vatPaymentSuspensionField = value
            End Set
        End Property

        ''' <summary>
        ''' No ShouldSerialize guard: XmlSerializer omits currency when it is Nothing, but an empty
        ''' string still produces an empty currency element.
        ''' </summary>
        Public Property currency() As String
            Get
                Return Me.currencyField
            End Get
            Set(ByVal value As String)


                Me.currencyField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property exchangeRate() As Decimal
            Get
                Return Me.exchangeRateField
            End Get
            Set(ByVal value As Decimal)
                Me.exchangeRateField = value
            End Set
        End Property

        ''' <summary>
        ''' A single string, not a list, written the same way as currency, so only Nothing leaves it
        ''' out.
        ''' </summary>
        Public Property correlatedInvoices() As String
            Get
                Return Me.correlatedInvoicesField
            End Get
            Set(ByVal value As String)
                Me.correlatedInvoicesField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property selfPricing() As Boolean
            Get
                Return Me.selfPricingField
            End Get
            Set(ByVal value As Boolean)
                Me.selfPricingField = value
            End Set
        End Property

        ''' <summary>
        ''' Written whenever set, with no link to isDeliveryNote; the class neither requires nor
        ''' clears it for any kind of invoice.
        ''' </summary>
        Public Property dispatchDate() As String
            Get
                Return Me.dispatchDateField
            End Get
            Set(ByVal value As String)
                Me.dispatchDateField = value
            End Set
        End Property

        Public Property dispatchTime() As String
            Get
                Return Me.dispatchTimeField
            End Get
            Set(ByVal value As String)
                Me.dispatchTimeField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property vehicleNumber() As String
            Get
                Return Me.vehicleNumberField
            End Get
            Set(ByVal value As String)
                Me.vehicleNumberField = value
            End Set
        End Property

        Public Property movePurpose() As String
            Get
                Return Me.movePurposeField
            End Get
            Set(ByVal value As String)
                Me.movePurposeField = value
            End Set
        End Property

        ''' <summary>
        ''' Drops movePurpose when it is Nothing or empty; JSON output still carries the empty
        ''' value.
        ''' </summary>
        Public Function ShouldSerializemovePurpose() As Boolean
            Return Not String.IsNullOrEmpty(movePurpose)
        End Function

        <XmlIgnore()>
        Public Property fuelInvoice() As String
            Get
                Return Me.fuelInvoiceField
            End Get
            Set(ByVal value As String)
                Me.fuelInvoiceField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property specialInvoiceCategory() As Integer
            Get
                Return Me.specialInvoiceCategoryField
            End Get
            Set(ByVal value As Integer)
                Me.specialInvoiceCategoryField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property invoiceVariationType() As Integer
            Get
                Return Me.invoiceVariationTypeField
            End Get
            Set(ByVal value As Integer)
                Me.invoiceVariationTypeField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property otherCorrelatedEntities() As EntityType
            Get
                Return Me.otherCorrelatedEntitiesField
            End Get
            Set(ByVal value As EntityType)
                Me.otherCorrelatedEntitiesField = value
            End Set
        End Property

        ''' <summary>
        ''' Nested element written when set; Nothing leaves it out. Inside it, the two branch
        ''' numbers always appear.
        ''' </summary>
        Public Property otherDeliveryNoteHeader() As OtherDeliveryNoteHeaderType
            Get
                Return Me.otherDeliveryNoteHeaderField
            End Get
            Set(ByVal value As OtherDeliveryNoteHeaderType)
                Me.otherDeliveryNoteHeaderField = value
            End Set
        End Property

        ''' <summary>
        ''' The flag is its own guard. False, which is also the default, writes nothing, and True
        ''' writes isDeliveryNote with value true, so the XML never holds an explicit false.
        ''' </summary>
        Public Function ShouldSerializeisDeliveryNote() As Boolean
            Return Me.isDeliveryNote
        End Function


        Public Property isDeliveryNote() As Boolean
            Get
                Return Me.isDeliveryNoteField
            End Get
            Set(ByVal value As Boolean)
                Me.isDeliveryNoteField = value
            End Set
        End Property

        Public Property otherMovePurposeTitle() As String
            Get
                Return Me.otherMovePurposeTitleField
            End Get
            Set(ByVal value As String)
                Me.otherMovePurposeTitleField = value
            End Set
        End Property

        ''' <summary>
        ''' No guard here, so unlike otherMovePurposeTitle an empty string still produces an empty
        ''' thirdPartyCollection element.
        ''' </summary>
        Public Property thirdPartyCollection() As String
            Get
                Return Me.thirdPartyCollectionField
            End Get
            Set(ByVal value As String)
                Me.thirdPartyCollectionField = value
            End Set
        End Property

        ''' <summary>
        ''' Same null-or-empty test as movePurpose, applied to the title. XmlSerializer matches this
        ''' method to otherMovePurposeTitle by name, so renaming either one breaks the link.
        ''' </summary>
        Public Function ShouldSerializeotherMovePurposeTitle() As Boolean
            Return Not String.IsNullOrEmpty(otherMovePurposeTitle)
        End Function
    End Class

    ''' <summary>
    ''' Top-level collection of invoices. XmlElement("invoice") writes each record as a repeated
    ''' invoice element directly under the root. With no XmlRoot here, the root is named InvoicesDoc
    ''' unless the caller overrides it.
    ''' </summary>
    Public Class InvoicesDoc
        Private invoiceField As List(Of AadeBookInvoiceType)

        <System.Xml.Serialization.XmlElementAttribute("invoice")>
        Public Property invoice() As List(Of AadeBookInvoiceType)
            Get
                Return Me.invoiceField
            End Get
            Set(value As List(Of AadeBookInvoiceType))
                Me.invoiceField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Identity of a party: VAT number, country, branch, name and address. Used for issuer and
    ''' counterpart, and inside EntityType.
    ''' </summary>
    <System.Xml.Serialization.XmlRootAttribute(ElementName:="PartyType")>
    Public Class PartyType

        ''' <summary>
        ''' XmlSerializer needs a parameterless constructor, and declaring the Boolean overload
        ''' removes the implicit one. This empty constructor therefore keeps the class serializable
        ''' and deserializable.
        ''' </summary>
        Sub New()
        End Sub

        ''' <summary>
        ''' Stores the flag in a private property. Both serializers handle public members only, so
        ''' the flag is never written and a deserialized party has False.
        ''' </summary>
        Sub New(IsDeliveryNote As Boolean)
            Me.IsDeliveryNote = IsDeliveryNote
        End Sub

        Private Property IsDeliveryNote As Boolean

        Private Function ShouldSerializeIsDeliveryNote() As Boolean
            Return False
        End Function


        Private vatNumberField As String

        Public Property vatNumber() As String
            Get
                Return Me.vatNumberField
            End Get
            Set(value As String)
                Me.vatNumberField = value
            End Set
        End Property

        Private countryField As String
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(value As String)
                Me.countryField = value
            End Set
        End Property

        ''' <summary>
        ''' Integer with no guard, so branch is always written, as 0 when never assigned.
        ''' </summary>
        Private branchField As Integer
        Public Property branch() As Integer
            Get
                Return Me.branchField
            End Get
            Set(value As Integer)
                Me.branchField = value
            End Set
        End Property

        Private nameField As String
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set(value As String)
                Me.nameField = value
            End Set
        End Property

        Private addressField As AddressType
        Public Property address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set(value As AddressType)
                Me.addressField = value
            End Set
        End Property

    End Class


    ''' <summary>
    ''' One payment line: method type code, amount, free-text info, tip and transaction id, written
    ''' as the entries of an invoice's paymentMethods.
    ''' </summary>
    <System.Xml.Serialization.XmlRootAttribute(ElementName:="paymentMethodDetails", IsNullable:=False)>
    Public Class paymentMethodDetails

        Private typeField As Integer

        ''' <summary>
        ''' Always written. XmlSerializer formats Decimal with invariant culture, so 1234.5 is
        ''' written as 1234.5, with a dot and no grouping, on any machine.
        ''' </summary>
        Private amountField As Decimal

        Private paymentMethodInfoField As String

        Private tipAmountField As Decimal

        Private transactionIdField As String

        Public Property type() As Integer
            Get
                Return Me.typeField
            End Get
            Set(value As Integer)
                Me.typeField = value
            End Set
        End Property

        Public Property amount() As Decimal
            Get
                Return Me.amountField
            End Get
            Set(value As Decimal)
                Me.amountField = value
            End Set
        End Property

        Public Property paymentMethodInfo() As String
            Get
                Return Me.paymentMethodInfoField
            End Get
            Set(value As String)
                Me.paymentMethodInfoField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the tip out of the XML, and nothing here folds it into amount, so a tip
        ''' set only here is absent from the XML; JSON still carries it.
        ''' </summary>
        <XmlIgnore()>
        Public Property tipAmount() As Decimal
            Get
                Return Me.tipAmountField
            End Get
            Set(value As Decimal)
                Me.tipAmountField = value
            End Set
        End Property

        ''' <summary>
        ''' Optional reference: Nothing omits it, while an empty string writes an empty element.
        ''' </summary>
        Public Property transactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set(value As String)
                Me.transactionIdField = value
            End Set
        End Property
    End Class

End Namespace
