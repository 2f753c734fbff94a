' Maps a lookup record keyed by a caller-chosen Short with three text columns. VPCH stores
' matching values in its VPCT_ID column as a plain Short that is not linked as an association.
Imports System
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports NortaVan.Data


<OptimisticLockingAttribute(False)> _
Public Class VPCT
    Inherits XPCustomObject
	Public Sub New(ByVal session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub
    Private fVPCT_ID As Short
    ''' <summary>
    ''' There is no auto-generation. Each new VPCT needs a distinct VPCT_ID set before commit, or
    ''' the insert fails on the primary key.
    ''' </summary>
    <Key()> _
    Public Property VPCT_ID As Short
        Get
            Return fVPCT_ID
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("VPCT_ID", fVPCT_ID, value)
        End Set
    End Property

    Private fVPCT_GRDESC As String
    <Size(50)> _
    Public Property VPCT_GRDESC As String
        Get
            Return fVPCT_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VPCT_GRDESC", fVPCT_GRDESC, value)
        End Set
    End Property

    Private fVPCT_ICON As String
    ''' <summary>
    ''' Uses the provider's large text type rather than the 50-character width of the two
    ''' description columns.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)> _
    Public Property VPCT_ICON As String
        Get
            Return fVPCT_ICON
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VPCT_ICON", fVPCT_ICON, value)
        End Set
    End Property

    Private fVPCT_DESC As String
    <Size(50)> _
    Public Property VPCT_DESC As String
        Get
            Return fVPCT_DESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VPCT_DESC", fVPCT_DESC, value)
        End Set
    End Property

End Class
