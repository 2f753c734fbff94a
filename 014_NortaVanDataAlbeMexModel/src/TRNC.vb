' Persists one TRNC row that references a TRNM record (indexed for lookup) plus material, colour
' and size records, with a quantity, two dimensions, three remarks, status flags and a series of
' step dates. Unlike the XPLiteObject classes, it derives from XPCustomObject. Deletion is
' therefore deferred by default: the row stays in the table with its GCRecord column set and is
' hidden from XPO queries. OptimisticLocking(False) removes the lock column, so the last commit of
' simultaneous edits wins. Its key is a String that XPO does not generate, declared as the last
' property.
Imports System
Imports DevExpress.Xpo

''' <summary>
''' Without this attribute, XPCustomObject adds an OptimisticLockField column and rejects saves of
''' stale objects. With it, no version check happens.
''' </summary>
<OptimisticLocking(False)>
Public Class TRNC
    Inherits XPCustomObject

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fTRNM_ID As Guid
    ''' <summary>
    ''' This is a non-unique index, so many TRNC rows can share one TRNM_ID while lookups by it use
    ''' the index.
    ''' </summary>
    <Indexed(Name:="IX_TRNC_DOCUMENT_ID")>
    Public Property TRNM_ID As System.Guid
        Get
            Return fTRNM_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRNM_ID", fTRNM_ID, value)
        End Set
    End Property

    Private fSZN_ID As Guid
    Public Property SZN_ID As Guid
        Get
            Return fSZN_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("SZN_ID", fSZN_ID, value)
        End Set
    End Property

    Private fTRNC_CODE As Long
    Public Property TRNC_CODE As Long
        Get
            Return fTRNC_CODE
        End Get
        Set(ByVal value As Long)
            SetPropertyValue("TRNC_CODE", fTRNC_CODE, value)
        End Set
    End Property

    Private fTRNC_COUNTER As Short
    ''' <summary>
    ''' This is a Short column, so values beyond 32767 cannot be stored and fail in conversion
    ''' before reaching the setter.
    ''' </summary>
    Public Property TRNC_COUNTER As Short
        Get
            Return fTRNC_COUNTER
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("TRNC_COUNTER", fTRNC_COUNTER, value)
        End Set
    End Property

    Private fMTRC_ID As Guid
    Public Property MTRC_ID As Guid
        Get
            Return fMTRC_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("MTRC_ID", fMTRC_ID, value)
        End Set
    End Property

    Private fCLRM_ID As Guid
    Public Property CLRM_ID As Guid
        Get
            Return fCLRM_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CLRM_ID", fCLRM_ID, value)
        End Set
    End Property

    Private fSZ_ID As Guid
    Public Property SZ_ID As Guid
        Get
            Return fSZ_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("SZ_ID", fSZ_ID, value)
        End Set
    End Property

    Private fTRNC_QNT As Integer
    ''' <summary>
    ''' The quantity is an Integer here, while the quantity columns in TRCS and TRCR are Decimal.
    ''' This record cannot keep fractional amounts.
    ''' </summary>
    Public Property TRNC_QNT As Integer
        Get
            Return fTRNC_QNT
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("TRNC_QNT", fTRNC_QNT, value)
        End Set
    End Property

    Private fTRNC_DATE As Date
    ''' <summary>
    ''' Date is a value type, so an unset date reads as Date.MinValue rather than Nothing. The same
    ''' holds for the washing, dry, packing and deposition dates below, and code telling an unset
    ''' date apart checks for that value.
    ''' </summary>
    Public Property TRNC_DATE As Date
        Get
            Return fTRNC_DATE
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("TRNC_DATE", fTRNC_DATE, value)
        End Set
    End Property

    Private fTRNC_POSITION As Guid
    ''' <summary>
    ''' The position is stored as a Guid reference to another record, not as a number.
    ''' </summary>
    Public Property TRNC_POSITION As Guid
        Get
            Return fTRNC_POSITION
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRNC_POSITION", fTRNC_POSITION, value)
        End Set
    End Property

    Private fTRNC_WIDTH As Decimal
    Public Property TRNC_WIDTH As Decimal
        Get
            Return fTRNC_WIDTH
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNC_WIDTH", fTRNC_WIDTH, value)
        End Set
    End Property

    Private fTRNC_HEIGTH As Decimal
    Public Property TRNC_HEIGTH As Decimal
        Get
            Return fTRNC_HEIGTH
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNC_HEIGTH", fTRNC_HEIGTH, value)
        End Set
    End Property

    Private fTRNC_REMARKS As String
    ''' <summary>
    ''' Strings without a Size attribute get XPO's default length of 100 characters, unlike the
    ''' unlimited remarks in TRCS and TRFC. This also applies to TRNC_REMARKS1 and TRNC_REMARKS2.
    ''' </summary>
    Public Property TRNC_REMARKS As String
        Get
            Return fTRNC_REMARKS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRNC_REMARKS", fTRNC_REMARKS, value)
        End Set
    End Property

    Private fTRNC_REMARKS1 As String
    Public Property TRNC_REMARKS1 As String
        Get
            Return fTRNC_REMARKS1
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRNC_REMARKS1", fTRNC_REMARKS1, value)
        End Set
    End Property

    Private fTRNC_REMARKS2 As String
    Public Property TRNC_REMARKS2 As String
        Get
            Return fTRNC_REMARKS2
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRNC_REMARKS2", fTRNC_REMARKS2, value)
        End Set
    End Property

    Private fTRNC_SOS As Boolean
    ''' <summary>
    ''' These Boolean flags start False on new objects and are only stored. Nothing here ties one
    ''' flag to another or to the dates.
    ''' </summary>
    Public Property TRNC_SOS As Boolean
        Get
            Return fTRNC_SOS
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRNC_SOS", fTRNC_SOS, value)
        End Set
    End Property

    Private fTRNC_FINALIZED As Boolean
    Public Property TRNC_FINALIZED As Boolean
        Get
            Return fTRNC_FINALIZED
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRNC_FINALIZED", fTRNC_FINALIZED, value)
        End Set
    End Property

    Private fTRNC_MFF As Boolean
    Public Property TRNC_MFF As Boolean
        Get
            Return fTRNC_MFF
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRNC_MFF", fTRNC_MFF, value)
        End Set
    End Property

    Private fTRNC_PRE_VALUE As Decimal
    ''' <summary>
    ''' This is stored as assigned; nothing here relates it to TRNC_DISCPRC or to any other amount.
    ''' </summary>
    Public Property TRNC_PRE_VALUE As Decimal
        Get
            Return fTRNC_PRE_VALUE
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNC_PRE_VALUE", fTRNC_PRE_VALUE, value)
        End Set
    End Property

    Private fTRNC_WASHING As Date
    Public Property TRNC_WASHING As Date
        Get
            Return fTRNC_WASHING
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("TRNC_WASHING", fTRNC_WASHING, value)
        End Set
    End Property

    Private fTRNC_DRY As Date
    Public Property TRNC_DRY As Date
        Get
            Return fTRNC_DRY
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("TRNC_DRY", fTRNC_DRY, value)
        End Set
    End Property

    Private fTRNC_PACKING As Date
    Public Property TRNC_PACKING As Date
        Get
            Return fTRNC_PACKING
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("TRNC_PACKING", fTRNC_PACKING, value)
        End Set
    End Property

    Private fTRNC_DEPOSITION As Date
    Public Property TRNC_DEPOSITION As Date
        Get
            Return fTRNC_DEPOSITION
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("TRNC_DEPOSITION", fTRNC_DEPOSITION, value)
        End Set
    End Property

    Private fTRNC_LOADING As Boolean
    Public Property TRNC_LOADING As Boolean
        Get
            Return fTRNC_LOADING
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRNC_LOADING", fTRNC_LOADING, value)
        End Set
    End Property

    Private fTRNC_DISCPRC As Decimal
    Public Property TRNC_DISCPRC As Decimal
        Get
            Return fTRNC_DISCPRC
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNC_DISCPRC", fTRNC_DISCPRC, value)
        End Set
    End Property

    Private fTRNC_FCN As Boolean
    Public Property TRNC_FCN As Boolean
        Get
            Return fTRNC_FCN
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRNC_FCN", fTRNC_FCN, value)
        End Set
    End Property

    Private fTRNC_ID As String
    ''' <summary>
    ''' This key has no AutoGenerate, so XPO does not create the String and the caller must assign a
    ''' unique value before committing. A duplicate collides with an existing primary key when the
    ''' insert runs. As a string without a Size attribute, it also takes the 100-character default
    ''' length.
    ''' </summary>
    <Key>
    Public Property TRNC_ID As [String]
        Get
            Return fTRNC_ID
        End Get
        Set(ByVal value As [String])
            SetPropertyValue("TRNC_ID", fTRNC_ID, value)
        End Set
    End Property
End Class
