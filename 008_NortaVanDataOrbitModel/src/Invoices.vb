Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Utils
Imports DevExpress.Xpo.Helpers

''' <summary>
''' Deriving from XPLiteObject rather than XPObject means the class declares its own key, the ID
''' property below. It also gets no optimistic-locking field and no deferred-deletion marker, so
''' deleting an instance removes its row outright instead of flagging it.
''' </summary>
Public Class Invoices
    Inherits XPLiteObject

    ''' <summary>
    ''' There is one backing field per mapped property. None has an initializer and neither the
    ''' constructor nor AfterConstruction sets any, so a newly created object starts with 0 for
    ''' numbers, False for flags, Nothing for strings and Date.MinValue for dates, whatever database
    ''' defaults the properties declare.
    ''' </summary>
    Private fID As Integer
    Private fInvAA As Decimal
    Private fInvSeira As Integer
    Private fInvType As Integer
    Private fInvDate As Date
    Private fInvTime As String
    Private fInvPelID As Integer
    Private fInvPelFpa As Decimal
    Private fInvPelProk As Decimal
    Private fInvPelEkpt As Decimal
    Private fInvFpaPerc As Decimal
    Private fInvFpaPoso As Decimal
    Private fInvEkpPoso As Decimal
    Private fInvClean As Decimal
    Private fInvProkat As Decimal
    Private fInvDromID As Integer
    Private fInvAkyType As Integer
    Private fInvAkySeir As Integer
    Private fInvAkyAA As Decimal
    Private fInvAkyDate As Date
    Private fInvNotes1 As String
    Private fInvNotes2 As String
    Private fInvTApost As String
    Private fInvTProor As String
    Private fInvSkDiak As String
    Private fInvPlates As String
    Private fInvSign As String
    Private fInvPelName As String
    Private fInvPelAddr As String
    Private fInvPelArea As String
    Private fInvPelTk As String
    Private fInvPelTown As String
    Private fInvPelEpag As String
    Private fInvPelAFM As String
    Private fInvPelDOY As String
    Private fInvPelTel1 As String
    Private fInvPelTel2 As String
    Private fInvPelTel3 As String
    Private fInvPelMap As String
    Private fInvPelDrSx As String
    Private fInvMix As Decimal
    Private fITotTem As Decimal
    Private fITotTM As Decimal
    Private fITotKGR As Decimal
    Private fITotM2 As Decimal
    Private fITotMixPre As Decimal
    Private fITotClnPre As Decimal
    Private fITotCln As Decimal
    Private fITotFpa As Decimal
    Private fITotMix As Decimal
    Private fITotYpo As Decimal
    Private fITotEkp As Decimal
    Private fITotClnEkp As Decimal
    Private fITotOrders As Decimal
    Private fITotEpiske As Decimal
    Private fIClnKathar As Decimal
    Private fIClnFpa As Decimal
    Private fIRepKathar As Decimal
    Private fIRepFpa As Decimal
    Private fΙCostLine As String
    Private fΙQuanLine As String
    Private fInvPelEkpE As Decimal
    Private fIEkpEpPoso As Decimal
    Private fIKathPreEk As Decimal
    Private fIEpisPreEk As Decimal
    Private fIKathEkPrc As Decimal
    Private fIEpisEkPrc As Decimal
    Private fIPelEkKaPr As Decimal
    Private fIPelEkEpPr As Decimal
    ''' <summary>
    ''' The MyData fields, the Parochos_, B2G_ and POS_ groups and the Loading_ and Delivery_
    ''' address parts are plain storage like the rest. No code here ties one field to another, so
    ''' any consistency between, say, a mark and its date is left to the callers that set them.
    ''' </summary>
    Private fMyDataUID As String
    Private fMyDataMark As String
    Private fMyDataDate As Date
    Private fInvPelRegionID As Integer
    Private fInvPelCountryID As Integer
    Private fInvPelFpaExceptionID As Integer
    Private fMyDataCMark As String
    Private fMyDataCDate As Date
    Private fMyDataError As String
    Private fInvPistID As Integer
    Private fInvPayWayID As Integer
    Private fInvFpaExceptionID As Integer
    Private fInvQRCodeSHA As String
    Private fMyDataURL As String
    Private fInvDispatchDate As Date
    Private fInvDispatchTime As String
    Private fInvVehicleNumber As String
    Private fInvMovePurposeID As Integer
    ''' <summary>
    ''' Boolean fields map to columns whose database default is ((0)), which reads back as False,
    ''' matching the False a new object holds in memory.
    ''' </summary>
    Private fParochos_Mode As Boolean
    Private fParochos_In_Progress As Boolean
    Private fParochos_Send_Date As Date
    Private fParochos_Auth_Code As String
    Private fParochos_Fail_Code As Decimal
    Private fParochos_PDF_Upload As Boolean
    Private fB2G_Mode As Boolean
    Private fB2G_StatusID As Integer
    Private fB2G_AuthorityID As String
    Private fB2G_ContractID As String
    Private fB2G_BudgetType As Integer
    Private fB2G_BudgetID As String
    Private fB2G_OrgUnitName As String
    Private fB2G_OrgUnitCode As String
    Private fPOS_ID As Integer
    Private fPOS_TerminalID As String
    Private fPOS_SessionID As String
    Private fPOS_TransactionID As String
    Private fPOS_PreloadStatusID As Integer
    Private fPOS_Parochos_RP_Signature As String
    Private fLoading_Name As String
    Private fLoading_Street As String
    Private fLoading_Number As String
    Private fLoading_Postal As String
    Private fLoading_City As String
    Private fDelivery_Name As String
    Private fDelivery_Street As String
    Private fDelivery_Number As String
    Private fDelivery_Postal As String
    Private fDelivery_City As String

    <Key(True)>
    Public Property ID As Integer
        Get
            ' Getters return the field directly with no lazy loading, because every property here
            ' is a value type or a string rather than a reference to another persistent object.
            Return fID
        End Get
        Set(ByVal value As Integer)
            ' Here and in every setter below, the name string must match the property name
            ' exactly, because SetPropertyValue reports the change under that string and change
            ' tracking and data binding key off it. Renaming a property therefore needs the same
            ' change in its string.
            SetPropertyValue("ID", fID, value)
        End Set
    End Property
    ''' <summary>
    ''' ColumnDbDefaultValue adds a DEFAULT clause to the column when XPO creates or updates the
    ''' schema. The text ((0)) is a SQL expression, not a .NET value, and it does not change what a
    ''' new object holds in memory.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")>
    Public Property InvAA As Decimal
        Get
            Return fInvAA
        End Get
        Set(ByVal value As Decimal)
            ' SetPropertyValue compares the incoming value with the current field and raises the
            ' change notification only when they differ, so assigning the same number again does
            ' not mark the object as modified.
            SetPropertyValue("InvAA", fInvAA, value)
        End Set
    End Property
    ''' <summary>
    ''' InvSeira is Integer while InvAA is Decimal. Visual Basic widens Integer to Decimal
    ''' implicitly when they are compared or assigned that way, but going from Decimal back to
    ''' Integer through CInt uses banker's rounding, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")>
    Public Property InvSeira As Integer
        Get
            Return fInvSeira
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("InvSeira", fInvSeira, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvType As Integer
        Get
            Return fInvType
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("InvType", fInvType, value)
        End Set
    End Property
    ''' <summary>
    ''' InvDate has no default attribute, unlike its neighbours, so the generated column gets no
    ''' DEFAULT clause and a new object holds Date.MinValue until a date is assigned.
    ''' </summary>
    Public Property InvDate As Date
        Get
            Return fInvDate
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("InvDate", fInvDate, value)
        End Set
    End Property
    ''' <summary>
    ''' Size(5) limits the generated column to five characters, so a value such as 14:30 fits
    ''' exactly and anything longer does not. The setter does no length check, so an overlong value
    ''' only meets the limit at the database when the session commits.
    ''' </summary>
    <Size(5), ColumnDbDefaultValue("(' ')")>
    Public Property InvTime As String
        Get
            Return fInvTime
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvTime", fInvTime, value)
        End Set
    End Property
    ''' <summary>
    ''' InvPelID is a plain Integer, not an XPO reference to another persistent class, so no
    ''' association or foreign key is generated. An unset link holds 0, which is both the database
    ''' default and the in-memory start value; InvDromID, InvPistID, InvPayWayID and the other ID
    ''' integers below follow the same rule.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")>
    Public Property InvPelID As Integer
        Get
            Return fInvPelID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("InvPelID", fInvPelID, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvPelFpa As Decimal
        Get
            Return fInvPelFpa
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("InvPelFpa", fInvPelFpa, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvPelProk As Decimal
        Get
            Return fInvPelProk
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("InvPelProk", fInvPelProk, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvPelEkpt As Decimal
        Get
            Return fInvPelEkpt
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("InvPelEkpt", fInvPelEkpt, value)
        End Set
    End Property
    ''' <summary>
    ''' InvFpaPerc and InvFpaPoso are independent stored values. Changing one leaves the other at
    ''' whatever was last assigned, because no setter here touches any field but its own.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")>
    Public Property InvFpaPerc As Decimal
        Get
            Return fInvFpaPerc
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("InvFpaPerc", fInvFpaPerc, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvFpaPoso As Decimal
        Get
            Return fInvFpaPoso
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("InvFpaPoso", fInvFpaPoso, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvEkpPoso As Decimal
        Get
            Return fInvEkpPoso
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("InvEkpPoso", fInvEkpPoso, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvClean As Decimal
        Get
            Return fInvClean
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("InvClean", fInvClean, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvProkat As Decimal
        Get
            Return fInvProkat
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("InvProkat", fInvProkat, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvDromID As Integer
        Get
            Return fInvDromID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("InvDromID", fInvDromID, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvAkyType As Integer
        Get
            Return fInvAkyType
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("InvAkyType", fInvAkyType, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvAkySeir As Integer
        Get
            Return fInvAkySeir
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("InvAkySeir", fInvAkySeir, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvAkyAA As Decimal
        Get
            Return fInvAkyAA
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("InvAkyAA", fInvAkyAA, value)
        End Set
    End Property
    ''' <summary>
    ''' InvAkyDate has no database default either, so on a new object it stays Date.MinValue until
    ''' set, even when the neighbouring InvAky fields are filled.
    ''' </summary>
    Public Property InvAkyDate As Date
        Get
            Return fInvAkyDate
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("InvAkyDate", fInvAkyDate, value)
        End Set
    End Property
    ''' <summary>
    ''' The default (' ') is a one-character string holding a space. A row inserted without a value
    ''' for this column therefore reads back as a single space rather than NULL or an empty string,
    ''' and checks for blank text need to trim first.
    ''' </summary>
    <Size(65), ColumnDbDefaultValue("(' ')")>
    Public Property InvNotes1 As String
        Get
            Return fInvNotes1
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvNotes1", fInvNotes1, value)
        End Set
    End Property
    <Size(65), ColumnDbDefaultValue("(' ')")>
    Public Property InvNotes2 As String
        Get
            Return fInvNotes2
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvNotes2", fInvNotes2, value)
        End Set
    End Property
    ''' <summary>
    ''' Size(65) caps each of these text columns at 65 characters. Longer text stays unchanged in
    ''' memory and only meets the limit when the session writes the row.
    ''' </summary>
    <Size(65), ColumnDbDefaultValue("(' ')")>
    Public Property InvTApost As String
        Get
            Return fInvTApost
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvTApost", fInvTApost, value)
        End Set
    End Property
    <Size(65), ColumnDbDefaultValue("(' ')")>
    Public Property InvTProor As String
        Get
            Return fInvTProor
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvTProor", fInvTProor, value)
        End Set
    End Property
    <Size(65), ColumnDbDefaultValue("(' ')")>
    Public Property InvSkDiak As String
        Get
            Return fInvSkDiak
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvSkDiak", fInvSkDiak, value)
        End Set
    End Property
    <Size(25), ColumnDbDefaultValue("(' ')")>
    Public Property InvPlates As String
        Get
            Return fInvPlates
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvPlates", fInvPlates, value)
        End Set
    End Property
    <Size(77), ColumnDbDefaultValue("(' ')")>
    Public Property InvSign As String
        Get
            Return fInvSign
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvSign", fInvSign, value)
        End Set
    End Property
    <Size(35), ColumnDbDefaultValue("(' ')")>
    Public Property InvPelName As String
        Get
            Return fInvPelName
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvPelName", fInvPelName, value)
        End Set
    End Property
    <Size(35), ColumnDbDefaultValue("(' ')")>
    Public Property InvPelAddr As String
        Get
            Return fInvPelAddr
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvPelAddr", fInvPelAddr, value)
        End Set
    End Property
    <Size(25), ColumnDbDefaultValue("(' ')")>
    Public Property InvPelArea As String
        Get
            Return fInvPelArea
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvPelArea", fInvPelArea, value)
        End Set
    End Property
    <Size(12), ColumnDbDefaultValue("(' ')")>
    Public Property InvPelTk As String
        Get
            Return fInvPelTk
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvPelTk", fInvPelTk, value)
        End Set
    End Property
    <Size(35), ColumnDbDefaultValue("(' ')")>
    Public Property InvPelTown As String
        Get
            Return fInvPelTown
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvPelTown", fInvPelTown, value)
        End Set
    End Property
    <Size(35), ColumnDbDefaultValue("(' ')")>
    Public Property InvPelEpag As String
        Get
            Return fInvPelEpag
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvPelEpag", fInvPelEpag, value)
        End Set
    End Property
    ''' <summary>
    ''' Keeping this identifier as a 20-character string, not a number, preserves its exact text, so
    ''' a value such as 012345678 keeps its leading zero.
    ''' </summary>
    <Size(20), ColumnDbDefaultValue("(' ')")>
    Public Property InvPelAFM As String
        Get
            Return fInvPelAFM
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvPelAFM", fInvPelAFM, value)
        End Set
    End Property
    <Size(35), ColumnDbDefaultValue("(' ')")>
    Public Property InvPelDOY As String
        Get
            Return fInvPelDOY
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvPelDOY", fInvPelDOY, value)
        End Set
    End Property
    ''' <summary>
    ''' Each of the three telephone fields is a separate 15-character column. Nothing here checks or
    ''' normalises the text, so spaces and symbols count toward the limit.
    ''' </summary>
    <Size(15), ColumnDbDefaultValue("(' ')")>
    Public Property InvPelTel1 As String
        Get
            Return fInvPelTel1
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvPelTel1", fInvPelTel1, value)
        End Set
    End Property
    <Size(15), ColumnDbDefaultValue("(' ')")>
    Public Property InvPelTel2 As String
        Get
            Return fInvPelTel2
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvPelTel2", fInvPelTel2, value)
        End Set
    End Property
    <Size(15), ColumnDbDefaultValue("(' ')")>
    Public Property InvPelTel3 As String
        Get
            Return fInvPelTel3
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvPelTel3", fInvPelTel3, value)
        End Set
    End Property
    <Size(11), ColumnDbDefaultValue("(' ')")>
    Public Property InvPelMap As String
        Get
            Return fInvPelMap
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvPelMap", fInvPelMap, value)
        End Set
    End Property
    ''' <summary>
    ''' InvPelDrSx has no Size attribute, so XPO uses its default string column size rather than an
    ''' explicit limit like the neighbouring fields.
    ''' </summary>
    <ColumnDbDefaultValue("(' ')")>
    Public Property InvPelDrSx As String
        Get
            Return fInvPelDrSx
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvPelDrSx", fInvPelDrSx, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvMix As Decimal
        Get
            Return fInvMix
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("InvMix", fInvMix, value)
        End Set
    End Property
    ''' <summary>
    ''' The ITot and related amount fields are stored, not computed. Nothing in this class sums line
    ''' values or keeps these totals consistent with each other, so each holds whatever the caller
    ''' last assigned and saved.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")>
    Public Property ITotTem As Decimal
        Get
            Return fITotTem
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ITotTem", fITotTem, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property ITotTM As Decimal
        Get
            Return fITotTM
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ITotTM", fITotTM, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property ITotKGR As Decimal
        Get
            Return fITotKGR
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ITotKGR", fITotKGR, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property ITotM2 As Decimal
        Get
            Return fITotM2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ITotM2", fITotM2, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property ITotMixPre As Decimal
        Get
            Return fITotMixPre
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ITotMixPre", fITotMixPre, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property ITotClnPre As Decimal
        Get
            Return fITotClnPre
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ITotClnPre", fITotClnPre, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property ITotCln As Decimal
        Get
            Return fITotCln
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ITotCln", fITotCln, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property ITotFpa As Decimal
        Get
            Return fITotFpa
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ITotFpa", fITotFpa, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property ITotMix As Decimal
        Get
            Return fITotMix
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ITotMix", fITotMix, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property ITotYpo As Decimal
        Get
            Return fITotYpo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ITotYpo", fITotYpo, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property ITotEkp As Decimal
        Get
            Return fITotEkp
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ITotEkp", fITotEkp, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property ITotClnEkp As Decimal
        Get
            Return fITotClnEkp
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ITotClnEkp", fITotClnEkp, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property ITotOrders As Decimal
        Get
            Return fITotOrders
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ITotOrders", fITotOrders, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property ITotEpiske As Decimal
        Get
            Return fITotEpiske
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ITotEpiske", fITotEpiske, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property IClnKathar As Decimal
        Get
            Return fIClnKathar
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("IClnKathar", fIClnKathar, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property IClnFpa As Decimal
        Get
            Return fIClnFpa
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("IClnFpa", fIClnFpa, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property IRepKathar As Decimal
        Get
            Return fIRepKathar
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("IRepKathar", fIRepKathar, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property IRepFpa As Decimal
        Get
            Return fIRepFpa
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("IRepFpa", fIRepFpa, value)
        End Set
    End Property
    ''' <summary>
    ''' Like InvPelDrSx, ΙCostLine and ΙQuanLine carry no Size attribute and get the default string
    ''' column size.
    ''' </summary>
    <ColumnDbDefaultValue("(' ')")>
    Public Property ΙCostLine As String
        Get
            Return fΙCostLine
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ΙCostLine", fΙCostLine, value)
        End Set
    End Property
    <ColumnDbDefaultValue("(' ')")>
    Public Property ΙQuanLine As String
        Get
            Return fΙQuanLine
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ΙQuanLine", fΙQuanLine, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvPelEkpE As Decimal
        Get
            Return fInvPelEkpE
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("InvPelEkpE", fInvPelEkpE, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property IEkpEpPoso As Decimal
        Get
            Return fIEkpEpPoso
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("IEkpEpPoso", fIEkpEpPoso, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property IKathPreEk As Decimal
        Get
            Return fIKathPreEk
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("IKathPreEk", fIKathPreEk, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property IEpisPreEk As Decimal
        Get
            Return fIEpisPreEk
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("IEpisPreEk", fIEpisPreEk, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property IKathEkPrc As Decimal
        Get
            Return fIKathEkPrc
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("IKathEkPrc", fIKathEkPrc, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property IEpisEkPrc As Decimal
        Get
            Return fIEpisEkPrc
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("IEpisEkPrc", fIEpisEkPrc, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property IPelEkKaPr As Decimal
        Get
            Return fIPelEkKaPr
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("IPelEkKaPr", fIPelEkKaPr, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property IPelEkEpPr As Decimal
        Get
            Return fIPelEkEpPr
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("IPelEkEpPr", fIPelEkEpPr, value)
        End Set
    End Property
    ''' <summary>
    ''' MyDataUID allows up to 50 characters, while MyDataMark and MyDataCMark below are limited to
    ''' 20.
    ''' </summary>
    <Size(50), ColumnDbDefaultValue("(' ')")>
    Public Property MyDataUID As String
        Get
            Return fMyDataUID
        End Get
        Set(ByVal value As String)
            SetPropertyValue("MyDataUID", fMyDataUID, value)
        End Set
    End Property
    <Size(20), ColumnDbDefaultValue("(' ')")>
    Public Property MyDataMark As String
        Get
            Return fMyDataMark
        End Get
        Set(ByVal value As String)
            SetPropertyValue("MyDataMark", fMyDataMark, value)
        End Set
    End Property
    ''' <summary>
    ''' MyDataDate and MyDataCDate have no default attribute, so new objects carry Date.MinValue in
    ''' them until assigned.
    ''' </summary>
    Public Property MyDataDate As Date
        Get
            Return fMyDataDate
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("MyDataDate", fMyDataDate, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvPelRegionID As Integer
        Get
            Return fInvPelRegionID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("InvPelRegionID", fInvPelRegionID, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvPelCountryID As Integer
        Get
            Return fInvPelCountryID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("InvPelCountryID", fInvPelCountryID, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvPelFpaExceptionID As Integer
        Get
            Return fInvPelFpaExceptionID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("InvPelFpaExceptionID", fInvPelFpaExceptionID, value)
        End Set
    End Property
    <Size(20), ColumnDbDefaultValue("(' ')")>
    Public Property MyDataCMark As String
        Get
            Return fMyDataCMark
        End Get
        Set(ByVal value As String)
            SetPropertyValue("MyDataCMark", fMyDataCMark, value)
        End Set
    End Property
    Public Property MyDataCDate As Date
        Get
            Return fMyDataCDate
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("MyDataCDate", fMyDataCDate, value)
        End Set
    End Property
    ''' <summary>
    ''' Size(-1) is XPO's unlimited size, mapped to a large-text column type, so error text of any
    ''' length can be stored without truncation.
    ''' </summary>
    <Size(-1), ColumnDbDefaultValue("(' ')")>
    Public Property MyDataError As String
        Get
            Return fMyDataError
        End Get
        Set(ByVal value As String)
            SetPropertyValue("MyDataError", fMyDataError, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvPistID As Integer
        Get
            Return fInvPistID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("InvPistID", fInvPistID, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvPayWayID As Integer
        Get
            Return fInvPayWayID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("InvPayWayID", fInvPayWayID, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvFpaExceptionID As Integer
        Get
            Return fInvFpaExceptionID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("InvFpaExceptionID", fInvFpaExceptionID, value)
        End Set
    End Property
    ''' <summary>
    ''' InvQRCodeSHA has a 40-character limit but no ColumnDbDefaultValue, unlike most text columns
    ''' here. A new object holds Nothing, which is persisted as NULL rather than a space.
    ''' </summary>
    <Size(40)>
    Public Property InvQRCodeSHA As String
        Get
            Return fInvQRCodeSHA
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvQRCodeSHA", fInvQRCodeSHA, value)
        End Set
    End Property
    ''' <summary>
    ''' MyDataURL's database default is an empty string literal, not the single space used by most
    ''' text columns here, so code that detects unset values has to handle both forms.
    ''' </summary>
    <Size(-1), ColumnDbDefaultValue("('')")>
    Public Property MyDataURL As String
        Get
            Return fMyDataURL
        End Get
        Set(ByVal value As String)
            SetPropertyValue("MyDataURL", fMyDataURL, value)
        End Set
    End Property
    Public Property InvDispatchDate As Date
        Get
            Return fInvDispatchDate
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("InvDispatchDate", fInvDispatchDate, value)
        End Set
    End Property
    ''' <summary>
    ''' InvDispatchTime has the same five-character limit as InvTime but the empty-string default
    ''' instead of a space, so the two time columns can differ for rows inserted without them.
    ''' </summary>
    <Size(5), ColumnDbDefaultValue("('')")>
    Public Property InvDispatchTime As String
        Get
            Return fInvDispatchTime
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvDispatchTime", fInvDispatchTime, value)
        End Set
    End Property
    <Size(25), ColumnDbDefaultValue("('')")>
    Public Property InvVehicleNumber As String
        Get
            Return fInvVehicleNumber
        End Get
        Set(ByVal value As String)
            SetPropertyValue("InvVehicleNumber", fInvVehicleNumber, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property InvMovePurposeID As Integer
        Get
            Return fInvMovePurposeID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("InvMovePurposeID", fInvMovePurposeID, value)
        End Set
    End Property
    ''' <summary>
    ''' Parochos_Mode, Parochos_In_Progress and Parochos_PDF_Upload are independent flags. Nothing
    ''' here clears one when another is set, so their combination is managed entirely by the
    ''' callers.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")>
    Public Property Parochos_Mode As Boolean
        Get
            Return fParochos_Mode
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Parochos_Mode", fParochos_Mode, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property Parochos_In_Progress As Boolean
        Get
            Return fParochos_In_Progress
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Parochos_In_Progress", fParochos_In_Progress, value)
        End Set
    End Property
    ''' <summary>
    ''' Parochos_Send_Date has no database default and holds Date.MinValue on a new object until it
    ''' is set.
    ''' </summary>
    Public Property Parochos_Send_Date As Date
        Get
            Return fParochos_Send_Date
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("Parochos_Send_Date", fParochos_Send_Date, value)
        End Set
    End Property
    <Size(50), ColumnDbDefaultValue("(' ')")>
    Public Property Parochos_Auth_Code As String
        Get
            Return fParochos_Auth_Code
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Parochos_Auth_Code", fParochos_Auth_Code, value)
        End Set
    End Property
    ''' <summary>
    ''' Parochos_Fail_Code is Decimal with a default of 0, so an Integer code assigned to it widens
    ''' without loss.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")>
    Public Property Parochos_Fail_Code As Decimal
        Get
            Return fParochos_Fail_Code
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Parochos_Fail_Code", fParochos_Fail_Code, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property Parochos_PDF_Upload As Boolean
        Get
            Return fParochos_PDF_Upload
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Parochos_PDF_Upload", fParochos_PDF_Upload, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property B2G_Mode As Boolean
        Get
            Return fB2G_Mode
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("B2G_Mode", fB2G_Mode, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property B2G_StatusID As Integer
        Get
            Return fB2G_StatusID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("B2G_StatusID", fB2G_StatusID, value)
        End Set
    End Property
    ''' <summary>
    ''' The B2G text identifiers are each limited to 20 characters, except B2G_OrgUnitName, which
    ''' allows 80.
    ''' </summary>
    <Size(20), ColumnDbDefaultValue("(' ')")>
    Public Property B2G_AuthorityID As String
        Get
            Return fB2G_AuthorityID
        End Get
        Set(ByVal value As String)
            SetPropertyValue("B2G_AuthorityID", fB2G_AuthorityID, value)
        End Set
    End Property
    <Size(20), ColumnDbDefaultValue("(' ')")>
    Public Property B2G_ContractID As String
        Get
            Return fB2G_ContractID
        End Get
        Set(ByVal value As String)
            SetPropertyValue("B2G_ContractID", fB2G_ContractID, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property B2G_BudgetType As Integer
        Get
            Return fB2G_BudgetType
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("B2G_BudgetType", fB2G_BudgetType, value)
        End Set
    End Property
    <Size(20), ColumnDbDefaultValue("(' ')")>
    Public Property B2G_BudgetID As String
        Get
            Return fB2G_BudgetID
        End Get
        Set(ByVal value As String)
            SetPropertyValue("B2G_BudgetID", fB2G_BudgetID, value)
        End Set
    End Property
    <Size(80), ColumnDbDefaultValue("(' ')")>
    Public Property B2G_OrgUnitName As String
        Get
            Return fB2G_OrgUnitName
        End Get
        Set(ByVal value As String)
            SetPropertyValue("B2G_OrgUnitName", fB2G_OrgUnitName, value)
        End Set
    End Property
    <Size(20), ColumnDbDefaultValue("(' ')")>
    Public Property B2G_OrgUnitCode As String
        Get
            Return fB2G_OrgUnitCode
        End Get
        Set(ByVal value As String)
            SetPropertyValue("B2G_OrgUnitCode", fB2G_OrgUnitCode, value)
        End Set
    End Property
    ''' <summary>
    ''' POS_ID and POS_PreloadStatusID are plain integers defaulting to 0, with no link to any other
    ''' persistent class.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")>
    Public Property POS_ID As Integer
        Get
            Return fPOS_ID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("POS_ID", fPOS_ID, value)
        End Set
    End Property
    <Size(20), ColumnDbDefaultValue("(' ')")>
    Public Property POS_TerminalID As String
        Get
            Return fPOS_TerminalID
        End Get
        Set(ByVal value As String)
            SetPropertyValue("POS_TerminalID", fPOS_TerminalID, value)
        End Set
    End Property
    <Size(50), ColumnDbDefaultValue("(' ')")>
    Public Property POS_SessionID As String
        Get
            Return fPOS_SessionID
        End Get
        Set(ByVal value As String)
            SetPropertyValue("POS_SessionID", fPOS_SessionID, value)
        End Set
    End Property
    <Size(50), ColumnDbDefaultValue("(' ')")>
    Public Property POS_TransactionID As String
        Get
            Return fPOS_TransactionID
        End Get
        Set(ByVal value As String)
            SetPropertyValue("POS_TransactionID", fPOS_TransactionID, value)
        End Set
    End Property
    <ColumnDbDefaultValue("((0))")>
    Public Property POS_PreloadStatusID As Integer
        Get
            Return fPOS_PreloadStatusID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("POS_PreloadStatusID", fPOS_PreloadStatusID, value)
        End Set
    End Property
    ''' <summary>
    ''' At 200 characters this is the longest fixed-size text column in the class. Anything longer
    ''' needs a larger Size here before the schema can hold it.
    ''' </summary>
    <Size(200), ColumnDbDefaultValue("(' ')")>
    Public Property POS_Parochos_RP_Signature As String
        Get
            Return fPOS_Parochos_RP_Signature
        End Get
        Set(ByVal value As String)
            SetPropertyValue("POS_Parochos_RP_Signature", fPOS_Parochos_RP_Signature, value)
        End Set
    End Property
    ''' <summary>
    ''' The Loading_ fields use 80 characters for name and street and 50 for number, postal code and
    ''' city. Keeping number and postal code as text preserves values such as 12A or a code with a
    ''' leading zero.
    ''' </summary>
    <Size(80), ColumnDbDefaultValue("(' ')")>
    Public Property Loading_Name As String
        Get
            Return fLoading_Name
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Loading_Name", fLoading_Name, value)
        End Set
    End Property
    <Size(80), ColumnDbDefaultValue("(' ')")>
    Public Property Loading_Street As String
        Get
            Return fLoading_Street
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Loading_Street", fLoading_Street, value)
        End Set
    End Property
    <Size(50), ColumnDbDefaultValue("(' ')")>
    Public Property Loading_Number As String
        Get
            Return fLoading_Number
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Loading_Number", fLoading_Number, value)
        End Set
    End Property
    <Size(50), ColumnDbDefaultValue("(' ')")>
    Public Property Loading_Postal As String
        Get
            Return fLoading_Postal
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Loading_Postal", fLoading_Postal, value)
        End Set
    End Property
    <Size(50), ColumnDbDefaultValue("(' ')")>
    Public Property Loading_City As String
        Get
            Return fLoading_City
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Loading_City", fLoading_City, value)
        End Set
    End Property
    ''' <summary>
    ''' The Delivery_ fields repeat the Loading_ layout and sizes exactly. A change to one group's
    ''' limits leaves the other unchanged unless it is edited too.
    ''' </summary>
    <Size(80), ColumnDbDefaultValue("(' ')")>
    Public Property Delivery_Name As String
        Get
            Return fDelivery_Name
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Delivery_Name", fDelivery_Name, value)
        End Set
    End Property
    <Size(80), ColumnDbDefaultValue("(' ')")>
    Public Property Delivery_Street As String
        Get
            Return fDelivery_Street
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Delivery_Street", fDelivery_Street, value)
        End Set
    End Property
    <Size(50), ColumnDbDefaultValue("(' ')")>
    Public Property Delivery_Number As String
        Get
            Return fDelivery_Number
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Delivery_Number", fDelivery_Number, value)
        End Set
    End Property
    <Size(50), ColumnDbDefaultValue("(' ')")>
    Public Property Delivery_Postal As String
        Get
            Return fDelivery_Postal
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Delivery_Postal", fDelivery_Postal, value)
        End Set
    End Property
    <Size(50), ColumnDbDefaultValue("(' ')")>
    Public Property Delivery_City As String
        Get
            Return fDelivery_City
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Delivery_City", fDelivery_City, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO creates instances through this constructor, passing the Session that loads or owns the
    ''' object. Without a public constructor taking a Session the class could not be loaded from the
    ''' database, and objects created in code must be given the session in which they will be saved.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' XPO calls AfterConstruction only for objects newly created in code, not for rows loaded from
    ''' the database, so it runs once per new invoice. Here it only calls the base implementation,
    ''' and new objects keep the field defaults described at the backing fields.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
