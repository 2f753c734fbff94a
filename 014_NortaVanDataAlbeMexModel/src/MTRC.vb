' Persists a record with a generated Guid key, a description, minimum and maximum height and
' width, a minimum quantity, a default flag, a 20-character code and a 16-bit code. MBNC and MTCP
' carry a Guid column of the same name as this key, held as plain values rather than references.
' Optimistic locking is off, so the last save wins.
Imports DevExpress.Xpo

<OptimisticLocking(False)>
Public Class MTRC
    Inherits XPCustomObject

    Private fMTRC_ID As Guid
    <Key(True), ColumnDbDefaultValue("(newid())")> Public Property MTRC_ID As Guid
        Get
            Return fMTRC_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("MTRC_ID", fMTRC_ID, Value)
        End Set
    End Property

    Private fMTRC_GRDESC As String
    ''' <summary>
    ''' There is no Size attribute, so the column takes XPO's default string length rather than an
    ''' explicit one.
    ''' </summary>
    Public Property MTRC_GRDESC As String
        Get
            Return fMTRC_GRDESC
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("MTRC_GRDESC", fMTRC_GRDESC, Value)
        End Set
    End Property

    Private fMTRC_MIN_HEIGTH As Decimal
    ''' <summary>
    ''' Each bound is a separate column, and nothing keeps a minimum at or below its maximum, so a
    ''' pair such as 200 and 100 is stored unchanged.
    ''' </summary>
    Public Property MTRC_MIN_HEIGTH As Decimal
        Get
            Return fMTRC_MIN_HEIGTH
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("MTRC_MIN_HEIGTH", fMTRC_MIN_HEIGTH, Value)
        End Set
    End Property

    Private fMTRC_MAX_HEIGTH As Decimal
    Public Property MTRC_MAX_HEIGTH As Decimal
        Get
            Return fMTRC_MAX_HEIGTH
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("MTRC_MAX_HEIGTH", fMTRC_MAX_HEIGTH, Value)
        End Set
    End Property

    Private fMTRC_MIN_WIDTH As Decimal
    Public Property MTRC_MIN_WIDTH As Decimal
        Get
            Return fMTRC_MIN_WIDTH
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("MTRC_MIN_WIDTH", fMTRC_MIN_WIDTH, Value)
        End Set
    End Property

    Private fMTRC_MAX_WIDTH As Decimal
    Public Property MTRC_MAX_WIDTH As Decimal
        Get
            Return fMTRC_MAX_WIDTH
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("MTRC_MAX_WIDTH", fMTRC_MAX_WIDTH, Value)
        End Set
    End Property

    Private fMTRC_MINQNT As Decimal
    Public Property MTRC_MINQNT As Decimal
        Get
            Return fMTRC_MINQNT
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("MTRC_MINQNT", fMTRC_MINQNT, Value)
        End Set
    End Property

    Private fMTRC_DEFAULT As Boolean
    ''' <summary>
    ''' Several rows can be flagged default at once, because nothing here clears the flag on other
    ''' rows.
    ''' </summary>
    Public Property MTRC_DEFAULT As Boolean
        Get
            Return fMTRC_DEFAULT
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("MTRC_DEFAULT", fMTRC_DEFAULT, Value)
        End Set
    End Property

    Private fMTRC_CODE As String
    ''' <summary>
    ''' Size(20) gives a narrower column than the 50 used for MTCD_CODE.
    ''' </summary>
    <Size(20)> Public Property MTRC_CODE As String
        Get
            Return fMTRC_CODE
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("MTRC_CODE", fMTRC_CODE, Value)
        End Set
    End Property

    Private fMTRC_PLC_CODE As Int16
    ''' <summary>
    ''' Int16 covers -32768 through 32767, so converting a larger Integer into this property throws
    ''' an overflow before the setter runs.
    ''' </summary>
    Public Property MTRC_PLC_CODE As Int16
        Get
            Return fMTRC_PLC_CODE
        End Get
        Set(ByVal Value As Int16)
            SetPropertyValue("MTRC_PLC_CODE", fMTRC_PLC_CODE, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
End Class
