' Persists the main record of this group of types. It holds a generated Guid key, an integer code,
' descriptions, a start and end DateTime, default and visibility flags, a decimal value, a short
' flag, and point and polygon text. It refers to a DRCT row and a DROT row by holding their Guid
' keys, and DRDT and DROD rows refer back to it through DROM_ID. Each reference is a plain Guid
' column, so XPO makes no joins or existence checks for them. Optimistic locking is disabled, so
' the last save of a row wins.
Imports DevExpress.Xpo
<OptimisticLocking(False)>
Public Class DROM
    Inherits XPCustomObject

    Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
    Private fDROM_ID As Guid
    <Key(True), ColumnDbDefaultValue("(newid())")>
    Property DROM_ID As Guid
        Get
            Return fDROM_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(DROM_ID), fDROM_ID, value)
        End Set
    End Property
    Private fDROM_CODE As Int32
    ''' <summary>
    ''' Nothing here keeps the code unique; only DROM_ID is the key.
    ''' </summary>
    Property DROM_CODE As Integer
        Get
            Return fDROM_CODE
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(DROM_CODE),fDROM_CODE,value)
        End Set
    End Property
    Private fDROM_GRDESC As String
    ''' <summary>
    ''' With no Size attribute, XPO uses its default string column length of 100 characters, and the
    ''' same holds for DROM_DESC.
    ''' </summary>
    Property DROM_GRDESC As String
        Get
            Return fDROM_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DROM_GRDESC), fDROM_GRDESC, value)
        End Set
    End Property
    Private fTmp_DROM_Visible As Boolean
    ''' <summary>
    ''' Despite the Tmp prefix it has no NonPersistent attribute, so XPO stores and loads it like
    ''' the other properties.
    ''' </summary>
    Property Tmp_DROM_Visible As Boolean
        Get
            Return fTmp_DROM_Visible
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Tmp_DROM_Visible), fTmp_DROM_Visible, value)
        End Set
    End Property
    Private fDROM_ST As DateTime
    ''' <summary>
    ''' Start and end are plain DateTime values that the class never compares, so an end before the
    ''' start is saved as given.
    ''' </summary>
    Property DROM_ST As DateTime
        Get
            Return fDROM_ST
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(DROM_ST),fDROM_ST,value)
        End Set
    End Property
    Private fDROM_ET As DateTime
    Property DROM_ET As DateTime
        Get
            Return fDROM_ET
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(DROM_ET),fDROM_ET,value)
        End Set
    End Property
    Private fDROM_DEFAULT As Boolean
    Property DROM_DEFAULT As Boolean
        Get
            Return fDROM_DEFAULT
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(DROM_DEFAULT),fDROM_DEFAULT,value)
        End Set
    End Property
    Private fDROM_DISCPRC As Decimal
    Property DROM_DISCPRC As Decimal
        Get
            Return fDROM_DISCPRC
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(DROM_DISCPRC), fDROM_DISCPRC, value)
        End Set
    End Property
    Private fDROM_FLAG As Int16
    Property DROM_FLAG As Short
        Get
            Return fDROM_FLAG
        End Get
        Set(value As Short)
            SetPropertyValue(NameOf(DROM_FLAG),fDROM_FLAG,value)
        End Set
    End Property
    Private fDROM_DESC As String
    Property DROM_DESC As String
        Get
            Return fDROM_DESC
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DROM_DESC),fDROM_DESC,value)
        End Set
    End Property
    Private fDROM_Visible As Boolean
    Property DROM_Visible As Boolean
        Get
            Return fDROM_Visible
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(DROM_Visible),fDROM_Visible,value)
        End Set
    End Property

    Private fDRCT_ID As Guid
    ''' <summary>
    ''' Holds the key of a DRCT row. XPO does not load that object, so code needs a separate lookup
    ''' to reach it.
    ''' </summary>
    Public Property DRCT_ID As Guid
        Get
            Return fDRCT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(DRCT_ID), fDRCT_ID, value)
        End Set
    End Property

    Private fDROM_POINT As String
    <Size(200)>
    Public Property DROM_POINT As String
        Get
            Return fDROM_POINT
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DROM_POINT), fDROM_POINT, value)
        End Set
    End Property

    Private fDROM_POLYGON As String
    ''' <summary>
    ''' Size(-1) gives an unlimited text column, unlike the 200-character DROM_POINT above, so a
    ''' long polygon text is not held to a fixed width.
    ''' </summary>
    <Size(-1)>
    Public Property DROM_POLYGON As String
        Get
            Return fDROM_POLYGON
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DROM_POLYGON), fDROM_POLYGON, value)
        End Set
    End Property

    Private fDROT_ID As Guid
    ''' <summary>
    ''' Holds the key of a DROT row in the same plain way as DRCT_ID.
    ''' </summary>
    Public Property DROT_ID As Guid
        Get
            Return fDROT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(DROT_ID), fDROT_ID, value)
        End Set
    End Property
End Class
