' Persists one TRFC row tied to a TRNM record. It carries the same SZN_ID, TRNC_CODE and
' TRNC_COUNTER columns, with the same types, that TRNC, TRCR and TRCP also hold. It also has a
' PRDT reference, a 92-character TRFC_SID and unlimited remarks. As an XPLiteObject, it has no
' lock or deferred-deletion column.
Imports System
Imports DevExpress.Xpo
Public Class TRFC
    Inherits XPLiteObject

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fTRNM_ID As Guid
    Public Property TRNM_ID As Guid
        Get
            Return fTRNM_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRNM_ID", fTRNM_ID, value)
        End Set
    End Property

    Private fTRFC_ID As Guid
    ''' <summary>
    ''' Key(True) makes XPO assign this Guid. The NEWID() default only affects the schema XPO
    ''' generates.
    ''' </summary>
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property TRFC_ID As Guid
        Get
            Return fTRFC_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRFC_ID", fTRFC_ID, value)
        End Set
    End Property

    Private fTRFC_SID As String
    ''' <summary>
    ''' At most 92 characters fit in this column.
    ''' </summary>
    <Size(92)>
    Public Property TRFC_SID As [String]
        Get
            Return fTRFC_SID
        End Get
        Set(ByVal value As [String])
            SetPropertyValue("TRFC_SID", fTRFC_SID, value)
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
    ''' <summary>
    ''' This is a 64-bit code. Together with the Short counter, it has the same types as the
    ''' TRNC_CODE/TRNC_COUNTER pair in the other classes, which keeps cross-class comparisons
    ''' type-aligned.
    ''' </summary>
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
    ''' Short holds -32768 to 32767. Converting 40000 to Short raises an OverflowException before
    ''' the setter runs.
    ''' </summary>
    Public Property TRNC_COUNTER As Short
        Get
            Return fTRNC_COUNTER
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("TRNC_COUNTER", fTRNC_COUNTER, value)
        End Set
    End Property

    Private fPRDT_ID As Guid
    Public Property PRDT_ID As Guid
        Get
            Return fPRDT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("PRDT_ID", fPRDT_ID, value)
        End Set
    End Property

    Private fTRFC_REMARKS As String
    <Size(-1)>
    Public Property TRFC_REMARKS As String
        Get
            Return fTRFC_REMARKS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRFC_REMARKS", fTRFC_REMARKS, value)
        End Set
    End Property
End Class
