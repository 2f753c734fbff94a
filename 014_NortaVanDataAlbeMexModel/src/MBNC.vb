' Persists one row keyed by three columns, holding several Guid values, two decimal measures, four
' dates and two flags. Every setter goes through SetPropertyValue, which stores the value in the
' backing field and lets the session see the change so it is written on the next commit. The Guid
' columns are plain values, not XPO references, so no related object is loaded or checked.
Imports DevExpress.Xpo

Public Class MBNC
    Inherits XPLiteObject

    Public Structure CompoundKey1Struct
        <Persistent("SZN_ID")> Public Property SZN_ID As Guid
        <Persistent("TRNC_CODE")> Public Property TRNC_CODE As Long
        <Persistent("TRNC_COUNTER")> Public Property TRNC_COUNTER As Short
    End Structure
    ''' <summary>
    ''' Unlike MBCR's key, this one has no fourth member, so two rows with the same three values
    ''' collide. TRNC_COUNTER is a 16-bit Short, limited to -32768 through 32767.
    ''' </summary>
    <Key()> <Persistent> Public CompoundKey1 As CompoundKey1Struct


    Private fMTRC_ID As Guid
    Public Property MTRC_ID As Guid
        Get
            Return fMTRC_ID
        End Get
        Set(ByVal Value As Guid)
            ' The name passed must match the property name exactly, or the change is reported
            ' under a different member.
            SetPropertyValue("MTRC_ID", fMTRC_ID, Value)
        End Set
    End Property

    Private fCLRM_ID As Guid
    Public Property CLRM_ID As Guid
        Get
            Return fCLRM_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("CLRM_ID", fCLRM_ID, Value)
        End Set
    End Property

    Private fSZ_ID As Guid
    Public Property SZ_ID As Guid
        Get
            Return fSZ_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("SZ_ID", fSZ_ID, Value)
        End Set
    End Property

    Private fMBNC_POSITION As Guid
    Public Property MBNC_POSITION As Guid
        Get
            Return fMBNC_POSITION
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("MBNC_POSITION", fMBNC_POSITION, Value)
        End Set
    End Property

    ''' <summary>
    ''' Width and height are stored as independent decimals, and nothing in this class checks them
    ''' against any range.
    ''' </summary>
    Private fMBNC_WIDTH As Decimal
    Public Property MBNC_WIDTH As Decimal
        Get
            Return fMBNC_WIDTH
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("MBNC_WIDTH", fMBNC_WIDTH, Value)
        End Set
    End Property

    Private fMBNC_HEIGTH As Decimal
    Public Property MBNC_HEIGTH As Decimal
        Get
            Return fMBNC_HEIGTH
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("MBNC_HEIGTH", fMBNC_HEIGTH, Value)
        End Set
    End Property

    ''' <summary>
    ''' Each date stays at Date's default value until assigned. The class does not enforce any order
    ''' among the four dates.
    ''' </summary>
    Private fMBNC_WASHING As Date
    Public Property MBNC_WASHING As Date
        Get
            Return fMBNC_WASHING
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("MBNC_WASHING", fMBNC_WASHING, Value)
        End Set
    End Property

    Private fMBNC_DRY As Date
    Public Property MBNC_DRY As Date
        Get
            Return fMBNC_DRY
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("MBNC_DRY", fMBNC_DRY, Value)
        End Set
    End Property

    Private fMBNC_PACKING As Date
    Public Property MBNC_PACKING As Date
        Get
            Return fMBNC_PACKING
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("MBNC_PACKING", fMBNC_PACKING, Value)
        End Set
    End Property

    Private fMBNC_DEPOSITION As Date
    Public Property MBNC_DEPOSITION As Date
        Get
            Return fMBNC_DEPOSITION
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("MBNC_DEPOSITION", fMBNC_DEPOSITION, Value)
        End Set
    End Property

    ''' <summary>
    ''' Both flags start as False on a new object, since AfterConstruction sets nothing.
    ''' </summary>
    Private fMBNC_FCN As Boolean
    Public Property MBNC_FCN As Boolean
        Get
            Return fMBNC_FCN
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("MBNC_FCN", fMBNC_FCN, Value)
        End Set
    End Property

    Private fMBNC_UPD As Boolean
    Public Property MBNC_UPD As Boolean
        Get
            Return fMBNC_UPD
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("MBNC_UPD", fMBNC_UPD, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub
    ''' <summary>
    ''' XPO calls this only for objects created in code, not for rows loaded from storage, so
    ''' defaults placed here affect new rows alone.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
End Class
