' Maps TRNR rows to objects through XPO. Each property wraps a backing field and writes through
' SetPropertyValue, so the session tracks changes and saves them on commit. Each row carries a
' TRNM_ID plus several Guid and Integer link columns, all without associations, so related rows
' are found only by matching values in separate queries. Quantities, values, discounts and their
' _PLUS counterparts are independent Decimals that this class neither computes nor cross-checks.
Option Explicit On
Option Infer Off
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata

''' <summary>
''' With locking off there is no lock-version column. Concurrent edits to one TRNR produce no
''' conflict error and the last commit wins. As an XPCustomObject it keeps deferred deletion, so a
''' delete marks the row instead of removing it.
''' </summary>
<OptimisticLocking(False)>
Public Class TRNR
    Inherits XPCustomObject

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Runs only for TRNR objects created in code, never for loaded rows. New rows start with zero
    ''' Decimals, Guid.Empty links and Nothing strings.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Dim fTRNM_ID As Guid

    Dim fTRNR_ID As Guid

    Dim fTRNR_ID_REL As Guid

    Dim fTRNC_ID_REL As Guid

    Dim fTRCR_ID_REL As Guid

    Dim fTRCR_ID As Guid

    Dim fMTRL_ID As Guid

    Dim fMTRU_ID As Guid

    Dim fTRNR_QNT As Decimal

    Dim fTRNR_QNT2 As Decimal

    Dim fTRNR_VALUE As Decimal

    Dim fTRNR_VALUE_PLUS As Decimal

    Dim fTRNR_GVALUE As Decimal

    Dim fTRNR_GVALUE_PLUS As Decimal

    Dim fTRNR_DISCPRC As Decimal

    Dim fTRNR_DISC As Decimal

    Dim fTRNR_DISC_PLUS As Decimal

    Dim fTRNR_NVALUE As Decimal

    Dim fTRNR_NVALUE_PLUS As Decimal

    Dim fTAXP_ID As Integer

    Dim fTAXS_ID As Integer

    Dim fTRNR_SAM1 As Decimal

    Dim fTRNR_SAM2 As Decimal

    Dim fTRNR_SAM3 As Decimal

    Dim fTRNR_SVL1 As Decimal

    Dim fTRNR_SVL2 As Decimal

    Dim fTRNR_SVL3 As Decimal

    Dim fTRNR_REMARKS As String

    Dim fSZN_ID As Guid

    Dim fTRNC_CODE As Long

    Dim fTRNC_COUNTER As Short

    Dim fMTRC_ID As Guid

    Dim fPRDT_ID As Guid

    Dim fTRNR_FPA As Decimal

    Dim fTRNR_BC As String

    ''' <summary>
    ''' TRNM_ID has the name and type of TRNM's key. No index is declared on it here, unlike the
    ''' indexed columns in TRNM, so gathering all TRNR rows for one TRNM relies on whatever index
    ''' the database already has.
    ''' </summary>
    Public Property TRNM_ID As Guid
        Get
            Return fTRNM_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRNM_ID", fTRNM_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO generates a new Guid on save while the key is still empty. The newid() default affects
    ''' only the column XPO creates and inserts made outside XPO.
    ''' </summary>
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property TRNR_ID As Guid
        Get
            Return fTRNR_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRNR_ID", fTRNR_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' TRNR_ID_REL, TRNC_ID_REL and TRCR_ID_REL are three independent Guid columns, separate from
    ''' TRCR_ID below. None is checked against an existing row, so a value can point to nothing.
    ''' </summary>
    Public Property TRNR_ID_REL As Guid
        Get
            Return fTRNR_ID_REL
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRNR_ID_REL", fTRNR_ID_REL, value)
        End Set
    End Property

    Public Property TRNC_ID_REL As Guid
        Get
            Return fTRNC_ID_REL
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRNC_ID_REL", fTRNC_ID_REL, value)
        End Set
    End Property

    Public Property TRCR_ID_REL As Guid
        Get
            Return fTRCR_ID_REL
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRCR_ID_REL", fTRCR_ID_REL, value)
        End Set
    End Property

    Public Property TRCR_ID As Guid
        Get
            Return fTRCR_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRCR_ID", fTRCR_ID, value)
        End Set
    End Property

    Public Property MTRL_ID As Guid
        Get
            Return fMTRL_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("MTRL_ID", fMTRL_ID, value)
        End Set
    End Property

    Public Property MTRU_ID As Guid
        Get
            Return fMTRU_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("MTRU_ID", fMTRU_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' TRNR_QNT and TRNR_QNT2 are separate Decimals. Changing one neither rescales nor checks the
    ''' other.
    ''' </summary>
    Public Property TRNR_QNT As Decimal
        Get
            Return fTRNR_QNT
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNR_QNT", fTRNR_QNT, value)
        End Set
    End Property

    Public Property TRNR_QNT2 As Decimal
        Get
            Return fTRNR_QNT2
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNR_QNT2", fTRNR_QNT2, value)
        End Set
    End Property

    ''' <summary>
    ''' Each value column has a _PLUS counterpart, such as TRNR_VALUE and TRNR_VALUE_PLUS, and each
    ''' is stored on its own. Setting TRNR_VALUE to 12.50 leaves TRNR_VALUE_PLUS at its previous
    ''' value, so code that edits one must set its counterpart and any dependent net value itself.
    ''' </summary>
    Public Property TRNR_VALUE As Decimal
        Get
            Return fTRNR_VALUE
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNR_VALUE", fTRNR_VALUE, value)
        End Set
    End Property

    Public Property TRNR_VALUE_PLUS As Decimal
        Get
            Return fTRNR_VALUE_PLUS
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNR_VALUE_PLUS", fTRNR_VALUE_PLUS, value)
        End Set
    End Property

    Public Property TRNR_GVALUE As Decimal
        Get
            Return fTRNR_GVALUE
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNR_GVALUE", fTRNR_GVALUE, value)
        End Set
    End Property

    Public Property TRNR_GVALUE_PLUS As Decimal
        Get
            Return fTRNR_GVALUE_PLUS
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNR_GVALUE_PLUS", fTRNR_GVALUE_PLUS, value)
        End Set
    End Property

    ''' <summary>
    ''' TRNR_DISCPRC and TRNR_DISC are both stored as given. Nothing derives one from the other, so
    ''' with a value of 100 and a TRNR_DISCPRC of 10, TRNR_DISC stays whatever the caller set rather
    ''' than becoming 10.
    ''' </summary>
    Public Property TRNR_DISCPRC As Decimal
        Get
            Return fTRNR_DISCPRC
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNR_DISCPRC", fTRNR_DISCPRC, value)
        End Set
    End Property

    Public Property TRNR_DISC As Decimal
        Get
            Return fTRNR_DISC
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNR_DISC", fTRNR_DISC, value)
        End Set
    End Property

    Public Property TRNR_DISC_PLUS As Decimal
        Get
            Return fTRNR_DISC_PLUS
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNR_DISC_PLUS", fTRNR_DISC_PLUS, value)
        End Set
    End Property

    Public Property TRNR_NVALUE As Decimal
        Get
            Return fTRNR_NVALUE
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNR_NVALUE", fTRNR_NVALUE, value)
        End Set
    End Property

    Public Property TRNR_NVALUE_PLUS As Decimal
        Get
            Return fTRNR_NVALUE_PLUS
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNR_NVALUE_PLUS", fTRNR_NVALUE_PLUS, value)
        End Set
    End Property

    ''' <summary>
    ''' TAXP_ID and TAXS_ID are Integer, so an unset value reads 0, not Guid.Empty.
    ''' </summary>
    Public Property TAXP_ID As Integer
        Get
            Return fTAXP_ID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("TAXP_ID", fTAXP_ID, value)
        End Set
    End Property

    Public Property TAXS_ID As Integer
        Get
            Return fTAXS_ID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("TAXS_ID", fTAXS_ID, value)
        End Set
    End Property

    Public Property TRNR_SAM1 As Decimal
        Get
            Return fTRNR_SAM1
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNR_SAM1", fTRNR_SAM1, value)
        End Set
    End Property

    Public Property TRNR_SAM2 As Decimal
        Get
            Return fTRNR_SAM2
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNR_SAM2", fTRNR_SAM2, value)
        End Set
    End Property

    Public Property TRNR_SAM3 As Decimal
        Get
            Return fTRNR_SAM3
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNR_SAM3", fTRNR_SAM3, value)
        End Set
    End Property

    Public Property TRNR_SVL1 As Decimal
        Get
            Return fTRNR_SVL1
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNR_SVL1", fTRNR_SVL1, value)
        End Set
    End Property

    Public Property TRNR_SVL2 As Decimal
        Get
            Return fTRNR_SVL2
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNR_SVL2", fTRNR_SVL2, value)
        End Set
    End Property

    Public Property TRNR_SVL3 As Decimal
        Get
            Return fTRNR_SVL3
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNR_SVL3", fTRNR_SVL3, value)
        End Set
    End Property

    ''' <summary>
    ''' TRNR_REMARKS has no Size attribute, so XPO creates its column with the default length of 100
    ''' characters. That is shorter than the remarks columns in TRNP and TRPA.
    ''' </summary>
    Public Property TRNR_REMARKS As String
        Get
            Return fTRNR_REMARKS
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("TRNR_REMARKS", fTRNR_REMARKS, value)
        End Set
    End Property

    Public Property SZN_ID As Guid
        Get
            Return fSZN_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("SZN_ID", fSZN_ID, value)
        End Set
    End Property

    Public Property TRNC_CODE As Long
        Get
            Return fTRNC_CODE
        End Get
        Set(value As Long)
            SetPropertyValue(Of Long)("TRNC_CODE", fTRNC_CODE, value)
        End Set
    End Property

    ''' <summary>
    ''' TRNC_COUNTER is a Short, so it holds only values from -32768 to 32767. Arithmetic that
    ''' pushes it past that range overflows, while TRNC_CODE is a Long.
    ''' </summary>
    Public Property TRNC_COUNTER As Short
        Get
            Return fTRNC_COUNTER
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("TRNC_COUNTER", fTRNC_COUNTER, value)
        End Set
    End Property

    Public Property MTRC_ID As Guid
        Get
            Return fMTRC_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("MTRC_ID", fMTRC_ID, value)
        End Set
    End Property

    Public Property PRDT_ID As Guid
        Get
            Return fPRDT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("PRDT_ID", fPRDT_ID, value)
        End Set
    End Property

    Public Property TRNR_FPA As Decimal
        Get
            Return fTRNR_FPA
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNR_FPA", fTRNR_FPA, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) asks XPO for an unlimited-length text column, so TRNR_BC has no length cap at the
    ''' schema level.
    ''' </summary>
    <Size(-1)>
    Public Property TRNR_BC As String
        Get
            Return fTRNR_BC
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("TRNR_BC", fTRNR_BC, value)
        End Set
    End Property

End Class
