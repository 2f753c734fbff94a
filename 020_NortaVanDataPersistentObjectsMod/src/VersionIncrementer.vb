' Persistent XPO classes for an invoicing model, all built on the same pattern: each stored
' property keeps a private backing field and writes through SetPropertyValue so the session tracks
' the change. Invoice holds the header data shared by documents, and Receipt inherits it, so every
' receipt is also an invoice with the same OID. Incoming rows hang off a Receipt through a
' matching association pair, and Receipt points to a Pricelist. Computed members (totals, counts,
' subtype lookups) are PersistentAlias criteria evaluated on demand with EvaluateAlias, so they
' stay in step with their collections without stored columns.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraEditors
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

''' <summary>
''' Ts12 added Remarks for invoices
''' </summary>
<Persistent("Invoices")>
Public Class Invoice
    Inherits GuidBase

    ''' <summary>
    ''' Backing fields for the Invoice properties; each setter passes its field by reference to
    ''' SetPropertyValue, which stores the new value and raises the change notification the session
    ''' needs to save it, so the name string passed there must match the property name exactly.
    ''' </summary>
    Private fPUBLISHED As DateTime
    Private fSERIE As DocumentSerie
    Private fACCEPTER As Customer
    Private fNUMBER As Long
    Private fTYPE As DocumentType
    Private fPRINTED As Boolean
    Private fBranch As Branch
    Private feline As String
    Private fInvSign As String
    Private fInvText As String
    Private fTaxStatus As TaxStatuses
    Private fTruck As Truck
    Private fParent As Invoice
    Private fRemarks As String
    Private fShippingMethod As ShippingMethod
    Private fShippingPurpose As ShippingPurpose
    Private fUID As String
    Private fTaxMark As String
    Private fCancelTaxMark As String
    Private fShipmentStartTime As DateTime?
    Private fPrintTime As DateTime?
    Private fQSign As TransSign
    Private fVSign As TransSign
    Private fBSign As BalanceColumn
    Private fQRCode As String
    Private fotherMovePurposeTitle As String

    <PopupFilter>
    <YearFilter("datepart(yyyy,Published)", "Invoices")>
    <VisibleOnTableLink(True, 0)>
    <oTileInfo(TileItemSize.Wide, False)>
    <oFieldGroup("Στοιχεία Παραστατικού", 0, 2, False)>
    <oFieldCaption("Ημερομηνία")>
    Public Property PUBLISHED As DateTime
        Get
            Return fPUBLISHED
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("PUBLISHED", fPUBLISHED, value)
        End Set
    End Property

    <NoForeignKey>
    <oTileInfo(TileItemSize.Medium, False)>
    <oFieldGroup("Στοιχεία Παραστατικού", 0, 4, False)>
    <oFieldCaption("Σειρά")>
    Public Property SERIE As DocumentSerie
        Get
            Return fSERIE
        End Get
        Set(value As DocumentSerie)
            SetPropertyValue(Of DocumentSerie)("SERIE", fSERIE, value)
        End Set
    End Property

    <oQuerable(True)>
    <oDisplayColumns("Counter,FullName")>
    <oTileInfo(TileItemSize.Wide, False)>
    <oFieldGroup("Στοιχεία Παραστατικού", 0, 1, False)>
    <oFieldCaption("Αποδέκτης")>
    Public Property ACCEPTER As Customer
        Get
            Return fACCEPTER
        End Get
        Set(value As Customer)
            SetPropertyValue(Of Customer)("ACCEPTER", fACCEPTER, value)
        End Set
    End Property

    <oFieldGroup("Στοιχεία Παραστατικού", 0, 3, False)>
    <oFieldCaption("Αποδέκτης")>
    Public Property NUMBER As Long
        Get
            Return fNUMBER
        End Get
        Set(value As Long)
            SetPropertyValue(Of Long)("NUMBER", fNUMBER, value)
        End Set
    End Property

    <NoForeignKey>
    Public Property TYPE As DocumentType
        Get
            Return fTYPE
        End Get
        Set(value As DocumentType)
            SetPropertyValue(Of DocumentType)("TYPE", fTYPE, value)
        End Set
    End Property

    Public Property PRINTED As Boolean
        Get
            Return fPRINTED
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("PRINTED", fPRINTED, value)
        End Set
    End Property

    Public Property Branch As Branch
        Get
            Return fBranch
        End Get
        Set(value As Branch)
            SetPropertyValue(Of Branch)("Branch", fBranch, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) maps the column to unlimited length rather than the default string size; the same
    ''' holds for every other Size(-1) member here.
    ''' </summary>
    <Size(-1)>
    <oFieldEntryMethod(EntryMethod.ReadOnly, False)>
    Public Property eline As String
        Get
            Return feline
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("eline", feline, value)
        End Set
    End Property

    <Size(-1)>
    <oFieldEntryMethod(EntryMethod.ReadOnly, False)>
    Public Property InvSign As String
        Get
            Return fInvSign
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("InvSign", fInvSign, value)
        End Set
    End Property

    <Size(-1)>
    <oColumnRole(FieldRole.Memo)>
    <oFieldEntryMethod(EntryMethod.ReadOnly, False)>
    Public Property InvText As String
        Get
            Return fInvText
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("InvText", fInvText, value)
        End Set
    End Property

    Public Property TaxStatus As TaxStatuses
        Get
            Return fTaxStatus
        End Get
        Set(value As TaxStatuses)
            SetPropertyValue(Of TaxStatuses)("TaxStatus", fTaxStatus, value)
        End Set
    End Property

    <oFieldGroup("Στοιχεία Παραστατικού", 0, 8, False)>
    <oFieldCaption("Οχημα")>
    Public Property Truck As Truck
        Get
            Return fTruck
        End Get
        Set(value As Truck)
            SetPropertyValue(Of Truck)("Truck", fTruck, value)
        End Set
    End Property

    ''' <summary>
    ''' Parent refers to another row of this same Invoice class; with NoForeignKey no database
    ''' constraint ties the two rows together, so consistency is left to the application.
    ''' </summary>
    <ColumnDefaultValue("")>
    <NoForeignKey>
    <oQuerable(True)>
    <oDisplayColumns("PUBLISHED,TYPE.CODE,SERIE.CODE,NUMBER")>
    Public Property Parent As Invoice
        Get
            Return fParent
        End Get
        Set(value As Invoice)
            SetPropertyValue(Of Invoice)("Parent", fParent, value)
        End Set
    End Property

    <Size(-1)>
    <oColumnRole(FieldRole.Memo)>
    <VisibleOnTableLink(True, 0)>
    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Remarks", fRemarks, value)
        End Set
    End Property

    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
    <NoForeignKey>
    <oFieldGroup("Στοιχεία Παραστατικού", 0, 6, False)>
    Public Property ShippingMethod As ShippingMethod
        Get
            Return fShippingMethod
        End Get
        Set(value As ShippingMethod)
            SetPropertyValue(Of ShippingMethod)("ShippingMethod", fShippingMethod, value)
        End Set
    End Property

    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
    <NoForeignKey>
    <oFieldGroup("Στοιχεία Παραστατικού", 0, 7, False)>
    Public Property ShippingPurpose As ShippingPurpose
        Get
            Return fShippingPurpose
        End Get
        Set(value As ShippingPurpose)
            SetPropertyValue(Of ShippingPurpose)("ShippingPurpose", fShippingPurpose, value)
        End Set
    End Property

    <oFieldEntryMethod(EntryMethod.ReadOnly, False)>
    Public Property UID As String
        Get
            Return fUID
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("UID", fUID, value)
        End Set
    End Property

    <Size(-1)>
    <oFieldEntryMethod(EntryMethod.ReadOnly, False)>
    Public Property TaxMark As String
        Get
            Return fTaxMark
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("TaxMark", fTaxMark, value)
        End Set
    End Property

    <oFieldEntryMethod(EntryMethod.ReadOnly, False)>
    Public Property CancelTaxMark As String
        Get
            Return fCancelTaxMark
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("CancelTaxMark", fCancelTaxMark, value)
        End Set
    End Property

    ''' <summary>
    ''' Nullable, so Nothing means the shipment start was never entered, unlike PUBLISHED, whose
    ''' unset state is the DateTime default.
    ''' </summary>
    <oColumnRole(FieldRole.DateTime)>
    <oFieldGroup("Στοιχεία Παραστατικού", 0, 9, False)>
    <oFieldCaption("Εναρξη αποστολής")>
    Public Property ShipmentStartTime As DateTime?
        Get
            Return fShipmentStartTime
        End Get
        Set(value As DateTime?)
            SetPropertyValue(Of DateTime?)("ShipmentStartTime", fShipmentStartTime, value)
        End Set
    End Property

    <oColumnRole(FieldRole.Time)>
    <oFieldEntryMethod(EntryMethod.ReadOnly, False)>
    Public Property PrintTime As DateTime?
        Get
            Return fPrintTime
        End Get
        Set(value As DateTime?)
            SetPropertyValue(Of DateTime?)("PrintTime", fPrintTime, value)
        End Set
    End Property

    Public Property QSign As TransSign
        Get
            Return fQSign
        End Get
        Set(value As TransSign)
            SetPropertyValue(Of TransSign)("QSign", fQSign, value)
        End Set
    End Property

    Public Property VSign As TransSign
        Get
            Return fVSign
        End Get
        Set(value As TransSign)
            SetPropertyValue(Of TransSign)("VSign", fVSign, value)
        End Set
    End Property

    Public Property BSign As BalanceColumn
        Get
            Return fBSign
        End Get
        Set(value As BalanceColumn)
            SetPropertyValue(Of BalanceColumn)("BSign", fBSign, value)
        End Set
    End Property

    <Size(-1)>
    <oColumnRole(FieldRole.QRCode)>
    <oFieldEntryMethod(EntryMethod.ReadOnly, False)>
    Public Property QRCode As String
        Get
            Return fQRCode
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("QRCode", fQRCode, value)
        End Set
    End Property

    <Size(-1)>
    Public Property otherMovePurposeTitle As String
        Get
            Return fotherMovePurposeTitle
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("otherMovePurposeTitle", fotherMovePurposeTitle, value)
        End Set
    End Property

    ''' <summary>
    ''' Sums Value over the ExtraCharges collection; if the evaluation yields Nothing, CDec turns it
    ''' into 0. With charges of 5.00 and 2.50 the result is 7.50.
    ''' </summary>
    <oColumnRole(FieldRole.Currency)>
    <oFieldEntryMethod(EntryMethod.ReadOnly, False)>
    <PersistentAlias("[ExtraCharges][].Sum([Value])")>
    Public ReadOnly Property OtherCharges As Decimal
        Get
            Return CDec(EvaluateAlias("OtherCharges"))
        End Get
    End Property

    ''' <summary>
    ''' Same summing rule as OtherCharges but over iPayments; payments of 30 and 20 give 50.
    ''' </summary>
    <oColumnRole(FieldRole.Currency)>
    <oFieldEntryMethod(EntryMethod.ReadOnly, False)>
    <PersistentAlias("[iPayments][].Sum([Value])")>
    Public ReadOnly Property Payments As Decimal
        Get
            Return CDec(EvaluateAlias("Payments"))
        End Get
    End Property

    ''' <summary>
    ''' The association name must be identical to the one on the MyDataLog side, otherwise XPO
    ''' cannot pair the two ends of the relation.
    ''' </summary>
    <Association("MyDataLogReferencesInvoice")>
    Public ReadOnly Property MyDataLogs As XPCollection(Of MyDataLog)
        Get
            Return GetCollection(Of MyDataLog)("MyDataLogs")
        End Get
    End Property

    <Association("SignLogReferencesInvoice")>
    Public ReadOnly Property SignLogs As XPCollection(Of SignLog)
        Get
            Return GetCollection(Of SignLog)("SignLogs")
        End Get
    End Property

    ''' <summary>
    ''' Aggregated makes these child records part of the invoice: they are deleted together with it,
    ''' which is not the case for MyDataLogs and SignLogs above.
    ''' </summary>
    <Association("AppDocsReferencesInvoice")>
    <Aggregated>
    Public ReadOnly Property AppDocsCollection As XPCollection(Of AppDocs)
        Get
            Return GetCollection(Of AppDocs)("AppDocsCollection")
        End Get
    End Property

    <Association("ExtraChargeReferencesInvoice")>
    <Aggregated>
    Public ReadOnly Property ExtraCharges As XPCollection(Of ExtraCharge)
        Get
            Return GetCollection(Of ExtraCharge)("ExtraCharges")
        End Get
    End Property

    <Association("iPaymentReferencesInvoice")>
    <Aggregated>
    Public ReadOnly Property iPayments As XPCollection(Of iPayment)
        Get
            Return GetCollection(Of iPayment)("iPayments")
        End Get
    End Property

    <Association("ACQuirerLogReferencesInvoice")>
    <Aggregated>
    Public ReadOnly Property ACQuirerLogs As XPCollection(Of ACQuirerLog)
        Get
            Return GetCollection(Of ACQuirerLog)("ACQuirerLogs")
        End Get
    End Property

    <Association("CardSignLogReferencesInvoice")>
    <Aggregated>
    Public ReadOnly Property CardSignLogs As XPCollection(Of CardSignLog)
        Get
            Return GetCollection(Of CardSignLog)("CardSignLogs")
        End Get
    End Property

    ''' <summary>
    ''' Session constructor used by XPO both when creating and when loading invoices.
    ''' </summary>
    Sub New(session As Session)
        MyBase.New(session)

    End Sub

    ''' <summary>
    ''' AfterConstruction runs only for newly created objects, not for ones loaded from the
    ''' database; it only forwards to the base, so defaults for new invoices would go here.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

    End Sub

    ''' <summary>
    ''' Builds a short markup string of bold date, number and customer name, e.g. a document
    ''' numbered 42 for a customer "Papas" gives the date part, then "&lt;b&gt; Νο : 42 &lt;/b&gt;",
    ''' then "&lt;size=16&gt;&lt;b&gt;( Papas )&lt;/b&gt;&lt;/size&gt;".
    ''' </summary>
    Public Function HtmlInfos() As String
        Dim s As String = ""
        ' A DateTime compared with Nothing equals its default value, so the date part is left out
        ' when PUBLISHED was never assigned; otherwise it is formatted with the culture's short
        ' date pattern.
        If Not Object.Equals(PUBLISHED, Nothing) AndAlso Not Object.Equals(PUBLISHED, Date.MinValue) Then s += "<b> " & String.Format("{0:d}", PUBLISHED) & " </b>"
        ' NUMBER is a Long and is turned into its text for the emptiness check, so a value of 0
        ' still prints as "Νο : 0".
        If Not String.IsNullOrEmpty(NUMBER) Then s &= "<b> Νο : " & String.Format("{0}", NUMBER) & " </b>"
        ' ACCEPTER must already be assigned before calling this, because FullName is read from it
        ' without a check.
        s += "<size=16><b>( " & String.Format("{0}", ACCEPTER.FullName) & " )" & "</b></size>"

        Return s
    End Function

    ''' <summary>
    ''' ObjectType is XPO's stored class marker, so this yields the persistent type name of the
    ''' concrete row, e.g. the Receipt class name for a receipt; Convert.ToString returns an empty
    ''' string when the value is Nothing.
    ''' </summary>
    <PersistentAlias("ObjectType.TypeName")>
    Public ReadOnly Property EntityType As String
        Get
            Dim o = EvaluateAlias("EntityType")
            Dim s As String = Convert.ToString(o)
            Return s
        End Get
    End Property

    ''' <summary>
    ''' Free join: looks for the Receipt whose OID equals this invoice's OID. Because Receipt
    ''' inherits Invoice, a match is the same record seen as its subclass; Delayed keeps it out of
    ''' the initial load until first read. Delivery and Sale below follow the same rule.
    ''' </summary>
    <PersistentAlias("[<Receipt>][^.OID=OID].Single()"), Delayed> Public ReadOnly Property Receipt As Receipt
        Get
            Return EvaluateAlias("Receipt")
        End Get
    End Property

    <PersistentAlias("[<Delivery>][^.OID=OID].Single()"), Delayed> Public ReadOnly Property Delivery As Delivery
        Get
            Return EvaluateAlias("Delivery")
        End Get
    End Property

    <PersistentAlias("[<Sale>][^.OID=OID].Single()"), Delayed> Public ReadOnly Property Sale As Sale
        Get
            Return EvaluateAlias("Sale")
        End Get
    End Property

    ''' <summary>
    ''' Comma-joined list of payment method descriptions, built freshly from iPayments on every read
    ''' and never stored.
    ''' </summary>
    Public ReadOnly Property PaymentMethods As String
        Get
            ' Each payment contributes one entry, in collection order; two payments, one with a
            ' method described "Cash" and one without a method, give "Cash,Αγνωστος", and no
            ' payments give an empty string.
            Return String.Join(",", iPayments.Select(Function(x)
                                                         If Object.Equals(x.Method, Nothing) Then Return "Αγνωστος"
                                                         Return x.Method.DESCRIPTION
                                                     End Function))
        End Get
    End Property

End Class

''' <summary>
''' Table of Floors
''' </summary>
<Persistent("Floors")>
<oTableCategorie(TableCategorie.Ancillary, False, False)>
Public Class Floor
    Inherits Auxiliary

    ''' <summary>
    ''' Floor adds no members of its own; it only maps a separate "Floors" table on top of
    ''' Auxiliary.
    ''' </summary>
    Sub New(session As Session)
        MyBase.New(session)

    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

    End Sub

End Class
''' <summary>
''' Table of Professions
''' </summary>
<Persistent("Professions")>
<oTableCategorie(TableCategorie.Ancillary, False, False)>
Public Class Profession
    Inherits Auxiliary

    ''' <summary>
    ''' Same shape as Floor, mapped to the "Professions" table.
    ''' </summary>
    Sub New(session As Session)
        MyBase.New(session)

    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

    End Sub

End Class
''' <summary>
''' OTc04.170418.03 default value to AgreedDate, TPC12 MonthOfDelivery, TPC12 append data to Pricelist for Discount Rules
''' </summary>
''' <version> OTc04.170418.03 </version>
''' <version> TPC12.170504.04 </version>
<Persistent("Receipts")>
<oTableCategorie(TableCategorie.Documents, True, False)>
<oAllowBarCodeReader(True)>
Public Class Receipt
    Inherits Invoice

    ''' <summary>
    ''' Receipt-only fields stored on top of the inherited Invoice data; like Invoice, each is
    ''' written through SetPropertyValue with its property name.
    ''' </summary>
    Private fADVANCE As Decimal
    Private fDiscount As Decimal
    Private fPricelist As Pricelist
    Private fAgreedPrice As Decimal
    Private fUrgent As Boolean
    Private fUltraSummaries As String
    Private fDeliveryAddress As Address
    Private fAgreedDate As DateTime
    Private fMonthOfDelivery As Short
    Private fxmlDetails As Byte()
    Private fPreNumbered As Boolean

    <oColumnRole(FieldRole.Currency)>
    Public Property ADVANCE As Decimal
        Get
            Return fADVANCE
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("ADVANCE", fADVANCE, value)
        End Set
    End Property

    <oColumnRole(FieldRole.Percentage)>
    Public Property Discount As Decimal
        Get
            Return fDiscount
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Discount", fDiscount, value)
        End Set
    End Property

    Public Property Pricelist As Pricelist
        Get
            Return fPricelist
        End Get
        Set(value As Pricelist)
            SetPropertyValue(Of Pricelist)("Pricelist", fPricelist, value)
        End Set
    End Property

    <oColumnRole(FieldRole.Currency)>
    Public Property AgreedPrice As Decimal
        Get
            Return fAgreedPrice
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("AgreedPrice", fAgreedPrice, value)
        End Set
    End Property

    ''' <summary>
    ''' No backing field: the bytes are held by XPO's delayed-property storage and fetched from the
    ''' database only on first read, so loading a receipt list does not pull every image.
    ''' </summary>
    <Delayed(True)>
    <MemberDesignTimeVisibility(True)>
    <oColumnRole(FieldRole.Image)>
    Public Property Photo As Byte()
        Get
            Return GetDelayedPropertyValue(Of Byte())("Photo")
        End Get
        Set(value As Byte())
            SetDelayedPropertyValue(Of Byte())("Photo", value)
        End Set
    End Property

    Public Property Urgent As Boolean
        Get
            Return fUrgent
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Urgent", fUrgent, value)
        End Set
    End Property

    ''' <summary>
    ''' Counts the Incomings collection on demand, e.g. three incoming rows give 3; nothing is
    ''' stored, so it always matches the current collection.
    ''' </summary>
    <PersistentAlias("[Incomings][].Count()")>
    Public ReadOnly Property Pieces As Integer
        Get
            Return CInt(EvaluateAlias("Pieces"))
        End Get
    End Property

    <Size(-1)>
    <oColumnRole(FieldRole.Memo)>
    Public Property UltraSummaries As String
        Get
            Return fUltraSummaries
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("UltraSummaries", fUltraSummaries, value)
        End Set
    End Property

    <NoForeignKey>
    Public Property DeliveryAddress As Address
        Get
            Return fDeliveryAddress
        End Get
        Set(value As Address)
            SetPropertyValue(Of Address)("DeliveryAddress", fDeliveryAddress, value)
        End Set
    End Property

    ''' <summary>
    ''' Database-side default used when a row is inserted without this column.
    ''' </summary>
    <ColumnDefaultValue(2000, 1, 1, 0, 0, 0, 0)>
    Public Property AgreedDate As DateTime
        Get
            Return fAgreedDate
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("AgreedDate", fAgreedDate, value)
        End Set
    End Property

    <ColumnDefaultValue(10)>
    <oColumnRole(FieldRole.Month)>
    Public Property MonthOfDelivery As Short
        Get
            Return fMonthOfDelivery
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("MonthOfDelivery", fMonthOfDelivery, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as a plain binary column without delayed loading, unlike Photo, so it is read
    ''' together with every receipt.
    ''' </summary>
    <MemberDesignTimeVisibility(True)>
    Public Property xmlDetails As Byte()
        Get
            Return fxmlDetails
        End Get
        Set(value As Byte())
            SetPropertyValue(Of Byte())("xmlDetails", fxmlDetails, value)
        End Set
    End Property

    Public Property PreNumbered As Boolean
        Get
            Return fPreNumbered
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("PreNumbered", fPreNumbered, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated, so Incoming rows are deleted together with their receipt; the association name
    ''' must match the one on Incoming.Receipt.
    ''' </summary>
    <Association("IncomingReferencesReceipt")>
    <Aggregated>
    Public ReadOnly Property Incomings As XPCollection(Of Incoming)
        Get
            Return GetCollection(Of Incoming)("Incomings")
        End Get
    End Property

    ''' <summary>
    ''' Constructor XPO uses when materialising stored receipts.
    ''' </summary>
    Sub New(session As Session)
        MyBase.New(session)

    End Sub
    ''' <summary>
    ''' Convenience constructor for a new receipt for a given customer, dated today.
    ''' </summary>
    Sub New(session As Session, Customer As Customer)
        MyBase.New(session)
        ' Skipped while the session is loading the object, so stored values are not replaced by
        ' the constructor's arguments.
        If IsLoading Then Exit Sub
        ACCEPTER = Customer
        ' Today carries no time part, so a receipt created mid-afternoon still gets a midnight
        ' timestamp.
        PUBLISHED = Today
    End Sub
    ''' <summary>
    ''' Variant for a caller-chosen key; unlike the customer-only constructor it does not set
    ''' PUBLISHED.
    ''' </summary>
    Sub New(session As Session, OID As Guid, Customer As Customer)
        MyBase.New(session)
        If IsLoading Then Exit Sub
        ' Uses the caller's Guid as this receipt's OID, so the caller is responsible for supplying
        ' one not already in use.
        Me.OID = OID
        ACCEPTER = Customer
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

    End Sub

End Class
''' <summary>
''' TPC12.170412.02 add Discount column
''' </summary>
<Persistent("Incomings")>
Public Class Incoming
    Inherits GuidBase

    ''' <summary>
    ''' Backing fields for one incoming line of a receipt, written through SetPropertyValue like the
    ''' rest of the model.
    ''' </summary>
    Private fReceipt As Receipt
    Private fCarpet As Carpet
    Private fDiscount As Decimal
    Private fFixedPrice As Decimal
    Private fRemarks As String
    Private fTaxScale As TaxScales
    Private fIgnoreAdvance As Boolean

    ''' <summary>
    ''' This end of "IncomingReferencesReceipt": setting Receipt places the row in that receipt's
    ''' Incomings collection, so both sides must keep the same association name.
    ''' </summary>
    <Association("IncomingReferencesReceipt")>
    <NoForeignKey>
    Public Property Receipt As Receipt
        Get
            Return fReceipt
        End Get
        Set(value As Receipt)
            SetPropertyValue(Of Receipt)("Receipt", fReceipt, value)
        End Set
    End Property

    ''' <summary>
    ''' Unique index named ReceiptDetails on Carpet alone: the database rejects a second Incoming
    ''' that refers to the same Carpet, even under another receipt.
    ''' </summary>
    <Indexed(Name:="ReceiptDetails", Unique:=True)>
    <NoForeignKey>
    Public Property Carpet As Carpet
        Get
            Return fCarpet
        End Get
        Set(value As Carpet)
            SetPropertyValue(Of Carpet)("Carpet", fCarpet, value)
        End Set
    End Property

    <oColumnRole(FieldRole.Percentage)>
    Public Property Discount As Decimal
        Get
            Return fDiscount
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Discount", fDiscount, value)
        End Set
    End Property

    <oColumnRole(FieldRole.Currency)>
    Public Property FixedPrice As Decimal
        Get
            Return fFixedPrice
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("FixedPrice", fFixedPrice, value)
        End Set
    End Property

    <Size(-1)>
    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Remarks", fRemarks, value)
        End Set
    End Property

    Public Property TaxScale As TaxScales
        Get
            Return fTaxScale
        End Get
        Set(value As TaxScales)
            SetPropertyValue(Of TaxScales)("TaxScale", fTaxScale, value)
        End Set
    End Property

    ''' <summary>
    ''' Database default applied to rows inserted without this column, so such rows read back as
    ''' False.
    ''' </summary>
    <ColumnDefaultValue(False)>
    Public Property IgnoreAdvance As Boolean
        Get
            Return fIgnoreAdvance
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("IgnoreAdvance", fIgnoreAdvance, value)
        End Set
    End Property

    Sub New(session As Session)
        MyBase.New(session)

    End Sub
    ''' <summary>
    ''' Creates a line already attached to a carpet and a receipt; like Receipt's constructors it
    ''' does nothing while the object is being loaded.
    ''' </summary>
    Sub New(session As Session, receipt As Receipt, carpet As Carpet)
        MyBase.New(session)
        If IsLoading Then Exit Sub
        ' Goes through SetPropertyValue directly, as the property setters do, so change tracking
        ' and the association with the receipt still apply.
        SetPropertyValue(Of Carpet)("Carpet", fCarpet, carpet)
        SetPropertyValue(Of Receipt)("Receipt", fReceipt, receipt)
    End Sub


    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

    End Sub

End Class
<Persistent("Pricelists")>
<oTableCategorie(TableCategorie.Pricing, False, False)>
Public Class Pricelist
    Inherits Auxiliary

    ''' <summary>
    ''' Backing fields for a price list, each written through SetPropertyValue with its property
    ''' name.
    ''' </summary>
    Private fType As PriceListType
    Private fTransportationCharge As Decimal
    Private fUseDiscountRules As Boolean
    Private fCollaborator As Collaborator
    Private fParent As Pricelist
    Private fDiscount As Decimal

    Public Property Type As PriceListType
        Get
            Return fType
        End Get
        Set(value As PriceListType)
            SetPropertyValue(Of PriceListType)("Type", fType, value)
        End Set
    End Property

    <oColumnRole(FieldRole.Currency)>
    Public Property TransportationCharge As Decimal
        Get
            Return fTransportationCharge
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TransportationCharge", fTransportationCharge, value)
        End Set
    End Property

    Public Property UseDiscountRules As Boolean
        Get
            Return fUseDiscountRules
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("UseDiscountRules", fUseDiscountRules, value)
        End Set
    End Property

    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
    <NoForeignKey>
    Public Property Collaborator As Collaborator
        Get
            Return fCollaborator
        End Get
        Set(value As Collaborator)
            SetPropertyValue(Of Collaborator)("Collaborator", fCollaborator, value)
        End Set
    End Property

    ''' <summary>
    ''' Points to another Pricelist row of the same table; with NoForeignKey the database does not
    ''' check that the referenced list exists.
    ''' </summary>
    <NoForeignKey>
    Public Property Parent As Pricelist
        Get
            Return fParent
        End Get
        Set(value As Pricelist)
            SetPropertyValue(Of Pricelist)("Parent", fParent, value)
        End Set
    End Property

    ''' <summary>
    ''' Database-side default applied when a row is inserted without a Discount value.
    ''' </summary>
    <ColumnDefaultValue(0)>
    Public Property Discount As Decimal
        Get
            Return fDiscount
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Discount", fDiscount, value)
        End Set
    End Property

    Sub New(session As Session)
        MyBase.New(session)

    End Sub

    ''' <summary>
    ''' Only forwards to Auxiliary; defaults for newly created price lists would be set here, since
    ''' loaded ones do not pass through it.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

    End Sub

End Class
