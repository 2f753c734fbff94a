' Maps one OFPR row to XPO: a description of up to 150 characters, five Guid columns (two of which
' share names with the keys of OFCT and OFTX) and a default flag. The Guids are plain values
' rather than XPO references. Loading an OFPR therefore fetches none of those rows, and no link is
' enforced; callers resolve each one by key.
Imports DevExpress.Xpo

Public Class OFPR
    Inherits XPLiteObject

    Private fOFPR_ID As Guid
    Private fOFPR_GRDESC As String
    ''' <summary>
    ''' A Guid left unset stays Guid.Empty and is saved that way; nothing here rejects it.
    ''' </summary>
    Private fOFCP_ID As Guid
    Private fOFAC_ID As Guid
    Private fOFCT_ID As Guid
    Private fOFTX_ID As Guid
    Private fOFCL_ID As Guid
    ''' <summary>
    ''' Nothing here keeps OFPR_DEFAULT true on only one row. Setting it on a second object leaves
    ''' the first one unchanged.
    ''' </summary>
    Private fOFPR_DEFAULT As Boolean

    <Key(True)>
    Public Property OFPR_ID As Guid
        Get
            Return fOFPR_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("OFPR_ID", fOFPR_ID, value)
        End Set
    End Property

    <Size(150)>
    Public Property OFPR_GRDESC As String
        Get
            Return fOFPR_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OFPR_GRDESC", fOFPR_GRDESC, value)
        End Set
    End Property

    Public Property OFCP_ID As Guid
        Get
            Return fOFCP_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("OFCP_ID", fOFCP_ID, value)
        End Set
    End Property

    Public Property OFAC_ID As Guid
        Get
            Return fOFAC_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("OFAC_ID", fOFAC_ID, value)
        End Set
    End Property

    Public Property OFCT_ID As Guid
        Get
            Return fOFCT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("OFCT_ID", fOFCT_ID, value)
        End Set
    End Property

    Public Property OFTX_ID As Guid
        Get
            Return fOFTX_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("OFTX_ID", fOFTX_ID, value)
        End Set
    End Property

    Public Property OFCL_ID As Guid
        Get
            Return fOFCL_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("OFCL_ID", fOFCL_ID, value)
        End Set
    End Property

    Public Property OFPR_DEFAULT As Boolean
        Get
            Return fOFPR_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("OFPR_DEFAULT", fOFPR_DEFAULT, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
