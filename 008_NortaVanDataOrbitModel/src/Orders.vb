' Maps one row of the Orders table to an object through the XPO persistence library. With no
' Persistent attribute, the class name supplies the table name and each property name supplies a
' column name. Every property follows one pattern: a private backing field is read by the getter
' and written through SetPropertyValue, so XPO sees each change and the owning Session can save it
' on commit. The attributes shape only the generated schema, setting the key, column lengths and
' database defaults. Instances are created or loaded through a Session, and the class holds no
' logic beyond storage.
Imports DevExpress.Xpo


Public Class Orders
    Inherits XPLiteObject
    ''' <summary>
    ''' XPO calls this constructor both when it loads a row and when code creates a new order. The
    ''' session passed in owns the object and tracks its changes until commit, so an order cannot be
    ''' built without one.
    ''' </summary>
    Sub New(session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Runs only for objects newly created in code, not for rows loaded from the database, so
    ''' defaults for new orders belong here. As written, each field keeps its .NET default: 0,
    ''' False, Nothing or Date.MinValue.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Dim fOrdID As Integer
    ''' <summary>
    ''' Key(True) makes OrdID the primary key and lets it be generated on insert. A new object
    ''' therefore reads 0 here until the session commits and the generated value is loaded back, so
    ''' don't use OrdID of an unsaved order as a reference.
    ''' </summary>
    <Key(True)>
    Public Property OrdID() As Integer
        Get
            ' The getter returns the cached field and never queries the database; the value is
            ' whatever was loaded or last assigned in this session.
            Return fOrdID
        End Get
        Set(ByVal Value As Integer)
            ' SetPropertyValue takes the field by reference, assigns Value and raises the change
            ' notification that marks the object modified. The name string must match the property
            ' name exactly, or change tracking and bound controls will report the wrong member.
            SetPropertyValue("OrdID", fOrdID, Value)
        End Set
    End Property

    Dim fOrdCode As Decimal
    ''' <summary>
    ''' ColumnDbDefaultValue only supplies the DEFAULT clause for the column XPO creates and does
    ''' not initialise fOrdCode. A new object still holds 0 from the field itself, and the database
    ''' default matters only for rows inserted without this column.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdCode() As Decimal
        Get
            Return fOrdCode
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("OrdCode", fOrdCode, Value)
        End Set
    End Property

    Dim fOrdPelat As Integer
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdPelat() As Integer
        Get
            Return fOrdPelat
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("OrdPelat", fOrdPelat, Value)
        End Set
    End Property

    Dim fOrdCDate As Date
    ''' <summary>
    ''' No database default is declared for this Date column, so an unset value stays Date.MinValue
    ''' in memory until it is assigned.
    ''' </summary>
    Public Property OrdCDate() As Date
        Get
            Return fOrdCDate
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("OrdCDate", fOrdCDate, Value)
        End Set
    End Property

    Dim fOrdCDeltio As String
    ''' <summary>
    ''' Size(20) sets the column length to 20 characters, but the setter does not check length, so
    ''' the caller must keep values within it. In memory the field starts as Nothing, not the single
    ''' space used as the database default.
    ''' </summary>
    <Size(20), ColumnDbDefaultValue("(' ')")>
    Public Property OrdCDeltio() As String
        Get
            Return fOrdCDeltio
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("OrdCDeltio", fOrdCDeltio, Value)
        End Set
    End Property

    Dim fOrdDDate As Date
    Public Property OrdDDate() As Date
        Get
            Return fOrdDDate
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("OrdDDate", fOrdDDate, Value)
        End Set
    End Property

    Dim fOrdDDeltio As String
    <Size(20), ColumnDbDefaultValue("(' ')")>
    Public Property OrdDDeltio() As String
        Get
            Return fOrdDDeltio
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("OrdDDeltio", fOrdDDeltio, Value)
        End Set
    End Property


    Dim fOrdDeadLin As Date
    Public Property OrdDeadLin() As Date
        Get
            Return fOrdDeadLin
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("OrdDeadLin", fOrdDeadLin, Value)
        End Set
    End Property

    Dim fOrdStatus As Integer
    ''' <summary>
    ''' Stored as a plain Integer with no enumeration, so any Int32 is accepted here and saved; the
    ''' allowed codes are not enforced by this class.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdStatus() As Integer
        Get
            Return fOrdStatus
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("OrdStatus", fOrdStatus, Value)
        End Set
    End Property

    Dim fOrdType As Integer
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdType() As Integer
        Get
            Return fOrdType
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("OrdType", fOrdType, Value)
        End Set
    End Property

    Dim fOrdSubType As Integer
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdSubType() As Integer
        Get
            Return fOrdSubType
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("OrdSubType", fOrdSubType, Value)
        End Set
    End Property

    Dim fOrdMikos As Decimal
    ''' <summary>
    ''' No DbType attribute is given, so the column type and precision follow XPO's default mapping
    ''' for Decimal.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdMikos() As Decimal
        Get
            Return fOrdMikos
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("OrdMikos", fOrdMikos, Value)
        End Set
    End Property

    Dim fOrdPlatos As Decimal
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdPlatos() As Decimal
        Get
            Return fOrdPlatos
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("OrdPlatos", fOrdPlatos, Value)
        End Set
    End Property

    Dim fOrdKgr As Decimal
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdKgr() As Decimal
        Get
            Return fOrdKgr
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("OrdKgr", fOrdKgr, Value)
        End Set
    End Property

    Dim fOrdColor As Integer
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdColor() As Integer
        Get
            Return fOrdColor
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("OrdColor", fOrdColor, Value)
        End Set
    End Property

    Dim fOrdCandK As Boolean
    ''' <summary>
    ''' A Boolean column with default (0) is false in the database, which matches the field's .NET
    ''' default of False.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdCandK() As Boolean
        Get
            Return fOrdCandK
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("OrdCandK", fOrdCandK, Value)
        End Set
    End Property

    Dim fOrdTemaxia As Decimal
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdTemaxia() As Decimal
        Get
            Return fOrdTemaxia
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("OrdTemaxia", fOrdTemaxia, Value)
        End Set
    End Property

    Dim fOrdTreMetr As Decimal
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdTreMetr() As Decimal
        Get
            Return fOrdTreMetr
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("OrdTreMetr", fOrdTreMetr, Value)
        End Set
    End Property

    Dim fOrdPriceMM As Decimal
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdPriceMM() As Decimal
        Get
            Return fOrdPriceMM
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("OrdPriceMM", fOrdPriceMM, Value)
        End Set
    End Property

    Dim fOrdFrom As Date
    Public Property OrdFrom() As Date
        Get
            Return fOrdFrom
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("OrdFrom", fOrdFrom, Value)
        End Set
    End Property

    Dim fOrdTo As Date
    Public Property OrdTo() As Date
        Get
            Return fOrdTo
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("OrdTo", fOrdTo, Value)
        End Set
    End Property

    Dim fOrdClean As Boolean
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdClean() As Boolean
        Get
            Return fOrdClean
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("OrdClean", fOrdClean, Value)
        End Set
    End Property

    Dim fOrdKeep As Boolean
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdKeep() As Boolean
        Get
            Return fOrdKeep
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("OrdKeep", fOrdKeep, Value)
        End Set
    End Property

    Dim fOrdCleanT As Integer
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdCleanT() As Integer
        Get
            Return fOrdCleanT
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("OrdCleanT", fOrdCleanT, Value)
        End Set
    End Property

    Dim fOrdCharge As Decimal
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdCharge() As Decimal
        Get
            Return fOrdCharge
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("OrdCharge", fOrdCharge, Value)
        End Set
    End Property

    Dim fOrdPos As String
    ''' <summary>
    ''' Ten characters at most in the column, with the same Nothing-versus-space difference between
    ''' a new object and the database default.
    ''' </summary>
    <Size(10), ColumnDbDefaultValue("(' ')")>
    Public Property OrdPos() As String
        Get
            Return fOrdPos
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("OrdPos", fOrdPos, Value)
        End Set
    End Property

    Dim fOrdPDate As Date
    Public Property OrdPDate() As Date
        Get
            Return fOrdPDate
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("OrdPDate", fOrdPDate, Value)
        End Set
    End Property

    Dim fOrdSxolia As String
    ''' <summary>
    ''' Size(-1) asks XPO for an unlimited-length text column instead of a fixed length, so
    ''' OrdSxolia can grow as large as the database's large-text type permits.
    ''' </summary>
    <Size(-1), ColumnDbDefaultValue("(' ')")>
    Public Property OrdSxolia() As String
        Get
            Return fOrdSxolia
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("OrdSxolia", fOrdSxolia, Value)
        End Set
    End Property

    Dim fOrdEpiskey As Boolean
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdEpiskey() As Boolean
        Get
            Return fOrdEpiskey
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("OrdEpiskey", fOrdEpiskey, Value)
        End Set
    End Property

    Dim fOrdInvDesc As String
    <Size(60), ColumnDbDefaultValue("(' ')")>
    Public Property OrdInvDesc() As String
        Get
            Return fOrdInvDesc
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("OrdInvDesc", fOrdInvDesc, Value)
        End Set
    End Property

    Dim fOrdInvHold As Boolean
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdInvHold() As Boolean
        Get
            Return fOrdInvHold
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("OrdInvHold", fOrdInvHold, Value)
        End Set
    End Property

    Dim fOrdCarpets As Decimal
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdCarpets() As Decimal
        Get
            Return fOrdCarpets
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("OrdCarpets", fOrdCarpets, Value)
        End Set
    End Property

    Dim fOrdESxolia As String
    <Size(-1), ColumnDbDefaultValue("(' ')")>
    Public Property OrdESxolia() As String
        Get
            Return fOrdESxolia
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("OrdESxolia", fOrdESxolia, Value)
        End Set
    End Property

    Dim fOrdNRafi As Decimal
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdNRafi() As Decimal
        Get
            Return fOrdNRafi
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("OrdNRafi", fOrdNRafi, Value)
        End Set
    End Property

    Dim fOrdCRafi As String
    ''' <summary>
    ''' Size(1) leaves room for a single character only, so callers must store one character or an
    ''' empty string.
    ''' </summary>
    <Size(1), ColumnDbDefaultValue("(' ')")>
    Public Property OrdCRafi() As String
        Get
            Return fOrdCRafi
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("OrdCRafi", fOrdCRafi, Value)
        End Set
    End Property

    Dim fLastUser As Integer
    ''' <summary>
    ''' LastUser, LastUpdate and LastTime are ordinary columns: nothing in this class fills them
    ''' when the object changes, so the code that saves an order must set them itself.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property LastUser() As Integer
        Get
            Return fLastUser
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("LastUser", fLastUser, Value)
        End Set
    End Property

    Dim fLastUpdate As Date
    Public Property LastUpdate() As Date
        Get
            Return fLastUpdate
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("LastUpdate", fLastUpdate, Value)
        End Set
    End Property

    Dim fLastTime As String
    ''' <summary>
    ''' Capped at five characters and kept apart from LastUpdate; the class does not derive one from
    ''' the other.
    ''' </summary>
    <Size(5), ColumnDbDefaultValue("(' ')")>
    Public Property LastTime() As String
        Get
            Return fLastTime
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("LastTime", fLastTime, Value)
        End Set
    End Property

    Dim fDealerID As Integer
    ''' <summary>
    ''' DealerID, like OrdPelat and InvoiceID, is a plain Integer and not an XPO reference. XPO
    ''' therefore builds no association or foreign key, and loading an order never loads the related
    ''' row.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property DealerID() As Integer
        Get
            Return fDealerID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("DealerID", fDealerID, Value)
        End Set
    End Property

    Dim fOrdPhaseID As Integer
    ''' <summary>
    ''' The doubled parentheses are different SQL text for the same zero default; XPO passes the
    ''' string into the schema exactly as written.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")>
    Public Property OrdPhaseID() As Integer
        Get
            Return fOrdPhaseID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("OrdPhaseID", fOrdPhaseID, Value)
        End Set
    End Property

    Dim fOrdPhaseDate As DateTime
    ''' <summary>
    ''' DateTime is the same type as Date in Visual Basic, so this member keeps a time of day just
    ''' like the Date members above. The separate OrdPhaseTime string is not kept in step with it by
    ''' this class.
    ''' </summary>
    Public Property OrdPhaseDate() As DateTime
        Get
            Return fOrdPhaseDate
        End Get
        Set(ByVal Value As DateTime)
            SetPropertyValue("OrdPhaseDate", fOrdPhaseDate, Value)
        End Set
    End Property

    Dim fOrdPhaseTime As String
    <Size(5), ColumnDbDefaultValue("(' ')")>
    Public Property OrdPhaseTime() As String
        Get
            Return fOrdPhaseTime
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("OrdPhaseTime", fOrdPhaseTime, Value)
        End Set
    End Property

    Dim fInvoiceID As Integer
    <ColumnDbDefaultValue("((0))")>
    Public Property InvoiceID() As Integer
        Get
            Return fInvoiceID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("InvoiceID", fInvoiceID, Value)
        End Set
    End Property

    Dim fOrdDelivered As Boolean
    ''' <summary>
    ''' Delivery is held as its own flag, independent of OrdStatus and OrdPhaseID; setting one does
    ''' not change the others here.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")>
    Public Property OrdDelivered() As Boolean
        Get
            Return fOrdDelivered
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("OrdDelivered", fOrdDelivered, Value)
        End Set
    End Property

End Class
