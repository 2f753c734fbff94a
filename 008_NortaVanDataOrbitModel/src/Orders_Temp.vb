' Maps rows of the Orders_Temp table through XPO in the same way as Orders, using field-backed
' properties whose setters call SetPropertyValue so the owning Session records each change. It
' repeats a subset of the Orders columns under the same names and adds columns for photo and PDF
' addresses, an ID list and status fields. The two classes share no base type, and no code here
' copies data between them, so a change to a shared column has to be made in both. Numeric and
' Boolean defaults are written as ((0)), which only affects generated schema.
Imports DevExpress.Xpo

Public Class Orders_Temp
    Inherits XPLiteObject
    ''' <summary>
    ''' A Session is required here just as for Orders; the object belongs to that session for change
    ''' tracking.
    ''' </summary>
    Sub New(session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Only new objects pass through here, and every field keeps its .NET default until assigned.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Dim fOrdID As Integer
    ''' <summary>
    ''' OrdID is generated independently by the Orders_Temp table. Nothing in this class ties it to
    ''' the OrdID of an Orders row, so matching numbers in the two tables are not implied to be the
    ''' same order.
    ''' </summary>
    <Key(True)>
    Public Property OrdID() As Integer
        Get
            Return fOrdID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("OrdID", fOrdID, Value)
        End Set
    End Property

    Dim fOrdCode As Decimal
    <ColumnDbDefaultValue("((0))")>
    Public Property OrdCode() As Decimal
        Get
            Return fOrdCode
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("OrdCode", fOrdCode, Value)
        End Set
    End Property

    Dim fOrdPelat As Integer
    <ColumnDbDefaultValue("((0))")>
    Public Property OrdPelat() As Integer
        Get
            Return fOrdPelat
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("OrdPelat", fOrdPelat, Value)
        End Set
    End Property

    Dim fOrdPelatProkat As Decimal
    ''' <summary>
    ''' Declared Decimal, while the OrdPelat column above is Integer; the class does not link or
    ''' convert between them.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")>
    Public Property OrdPelatProkat() As Decimal
        Get
            Return fOrdPelatProkat
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("OrdPelatProkat", fOrdPelatProkat, Value)
        End Set
    End Property

    Dim fOrdPelatDriverNotes As String
    ''' <summary>
    ''' This string column's database default is the SQL text ((0)) rather than a space, while in
    ''' memory the field still starts as Nothing.
    ''' </summary>
    <Size(-1), ColumnDbDefaultValue("((0))")>
    Public Property OrdPelatDriverNotes() As String
        Get
            Return fOrdPelatDriverNotes
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("OrdPelatDriverNotes", fOrdPelatDriverNotes, Value)
        End Set
    End Property

    Dim fOrdCDate As Date
    ''' <summary>
    ''' No database default is declared, so an unset value remains Date.MinValue in memory.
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
    <Size(20), ColumnDbDefaultValue("(' ')")>
    Public Property OrdCDeltio() As String
        Get
            Return fOrdCDeltio
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("OrdCDeltio", fOrdCDeltio, Value)
        End Set
    End Property

    Dim fOrdCarpets As Decimal
    <ColumnDbDefaultValue("((0))")>
    Public Property OrdCarpets() As Decimal
        Get
            Return fOrdCarpets
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("OrdCarpets", fOrdCarpets, Value)
        End Set
    End Property

    Dim fOrdType As Integer
    <ColumnDbDefaultValue("((0))")>
    Public Property OrdType() As Integer
        Get
            Return fOrdType
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("OrdType", fOrdType, Value)
        End Set
    End Property

    Dim fOrdCleanT As Integer
    <ColumnDbDefaultValue("((0))")>
    Public Property OrdCleanT() As Integer
        Get
            Return fOrdCleanT
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("OrdCleanT", fOrdCleanT, Value)
        End Set
    End Property

    Dim fOrdEpiskIDList As String
    ''' <summary>
    ''' Size(-1) gives an unlimited text column; the class stores the list as one string and does no
    ''' splitting or validation of its contents.
    ''' </summary>
    <Size(-1), ColumnDbDefaultValue("(' ')")>
    Public Property OrdEpiskIDList() As String
        Get
            Return fOrdEpiskIDList
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("OrdEpiskIDList", fOrdEpiskIDList, Value)
        End Set
    End Property

    Dim fOrdKeep As Boolean
    <ColumnDbDefaultValue("((0))")>
    Public Property OrdKeep() As Boolean
        Get
            Return fOrdKeep
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("OrdKeep", fOrdKeep, Value)
        End Set
    End Property

    Dim fOrdSxolia As String
    <Size(-1), ColumnDbDefaultValue("(' ')")>
    Public Property OrdSxolia() As String
        Get
            Return fOrdSxolia
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("OrdSxolia", fOrdSxolia, Value)
        End Set
    End Property

    Dim fOrdMikos As Decimal
    <ColumnDbDefaultValue("((0))")>
    Public Property OrdMikos() As Decimal
        Get
            Return fOrdMikos
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("OrdMikos", fOrdMikos, Value)
        End Set
    End Property

    Dim fOrdPlatos As Decimal
    <ColumnDbDefaultValue("((0))")>
    Public Property OrdPlatos() As Decimal
        Get
            Return fOrdPlatos
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("OrdPlatos", fOrdPlatos, Value)
        End Set
    End Property

    Dim fOrdPhotoURL As String
    ''' <summary>
    ''' Each address column is capped at 300 characters by Size(300), and the setter accepts longer
    ''' strings without checking, so callers must keep addresses within that length.
    ''' </summary>
    <Size(300), ColumnDbDefaultValue("(' ')")>
    Public Property OrdPhotoURL() As String
        Get
            Return fOrdPhotoURL
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("OrdPhotoURL", fOrdPhotoURL, Value)
        End Set
    End Property

    Dim fOrdMainPhotoURL As String
    <Size(300), ColumnDbDefaultValue("(' ')")>
    Public Property OrdMainPhotoURL() As String
        Get
            Return fOrdMainPhotoURL
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("OrdMainPhotoURL", fOrdMainPhotoURL, Value)
        End Set
    End Property

    Dim fOrdPDFURL As String
    <Size(300), ColumnDbDefaultValue("(' ')")>
    Public Property OrdPDFURL() As String
        Get
            Return fOrdPDFURL
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("OrdPDFURL", fOrdPDFURL, Value)
        End Set
    End Property

    Dim fStatusID As Integer
    ''' <summary>
    ''' A plain Integer with no enumeration, so any Int32 value is accepted and saved.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")>
    Public Property StatusID() As Integer
        Get
            Return fStatusID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("StatusID", fStatusID, Value)
        End Set
    End Property

    Dim fStatusInfo As String
    ''' <summary>
    ''' An unlimited-length text column; nothing in this class keeps it consistent with StatusID.
    ''' </summary>
    <Size(-1), ColumnDbDefaultValue("(' ')")>
    Public Property StatusInfo() As String
        Get
            Return fStatusInfo
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("StatusInfo", fStatusInfo, Value)
        End Set
    End Property


End Class
