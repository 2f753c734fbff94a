' Holds one OFFR row in XPO as a flat record. It has its own date, number, title and remarks, a
' CNT_ID Guid, and five unlimited text columns whose names match text columns such as OFCT_TXT and
' OFTX_TXT. Those five hold copied text and no key. Editing an OFCT or OFTX row later therefore
' leaves an existing OFFR unchanged unless other code copies the text again. Every setter goes
' through SetPropertyValue, so XPO tracks each change.
Imports DevExpress.Xpo

Public Class OFFR
    Inherits XPLiteObject

    Private fOFFR_ID As Guid
    Private fOFFR_DATE As Date
    Private fOFFR_NUMBER As Long
    Private fCNT_ID As Guid
    Private fOFFR_TITLE As String
    Private fOFFR_REMARKS As String
    Private fOFCP_TXT As String
    Private fOFTX_TXT As String
    Private fOFCT_TXT As String
    Private fOFAC_TXT As String
    Private fOFCL_TXT As String

    <Key(True)>
    Public Property OFFR_ID As Guid
        Get
            Return fOFFR_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("OFFR_ID", fOFFR_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' OFFR_DATE starts as Date.MinValue until assigned. Nothing here fills it in, since
    ''' AfterConstruction only calls the base.
    ''' </summary>
    Public Property OFFR_DATE As Date
        Get
            Return fOFFR_DATE
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("OFFR_DATE", fOFFR_DATE, value)
        End Set
    End Property

    ''' <summary>
    ''' Nothing here assigns OFFR_NUMBER or checks it for uniqueness. It stays 0 until the caller
    ''' sets it.
    ''' </summary>
    Public Property OFFR_NUMBER As Long
        Get
            Return fOFFR_NUMBER
        End Get
        Set(ByVal value As Long)
            SetPropertyValue(Of Long)("OFFR_NUMBER", fOFFR_NUMBER, value)
        End Set
    End Property

    ''' <summary>
    ''' CNT_ID is a plain Guid column, so XPO loads no related object and checks nothing. Guid.Empty
    ''' is saved if the caller never sets it.
    ''' </summary>
    Public Property CNT_ID As Guid
        Get
            Return fCNT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("CNT_ID", fCNT_ID, value)
        End Set
    End Property

    <Size(-1)>
    Public Property OFFR_TITLE As String
        Get
            Return fOFFR_TITLE
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OFFR_TITLE", fOFFR_TITLE, value)
        End Set
    End Property

    <Size(-1)>
    Public Property OFFR_REMARKS As String
        Get
            Return fOFFR_REMARKS
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OFFR_REMARKS", fOFFR_REMARKS, value)
        End Set
    End Property

    'Aquí solo se almacenan los TEXTOS
    <Size(-1)>
    Public Property OFCP_TXT As String
        Get
            Return fOFCP_TXT
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OFCP_TXT", fOFCP_TXT, value)
        End Set
    End Property

    <Size(-1)>
    Public Property OFTX_TXT As String
        Get
            Return fOFTX_TXT
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OFTX_TXT", fOFTX_TXT, value)
        End Set
    End Property

    <Size(-1)>
    Public Property OFCT_TXT As String
        Get
            Return fOFCT_TXT
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OFCT_TXT", fOFCT_TXT, value)
        End Set
    End Property

    <Size(-1)>
    Public Property OFAC_TXT As String
        Get
            Return fOFAC_TXT
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OFAC_TXT", fOFAC_TXT, value)
        End Set
    End Property

    <Size(-1)>
    Public Property OFCL_TXT As String
        Get
            Return fOFCL_TXT
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OFCL_TXT", fOFCL_TXT, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub
    ''' <summary>
    ''' AfterConstruction runs only for objects created in code, not for ones loaded from the
    ''' database. That makes it the point where new-object defaults such as OFFR_DATE would be set.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
