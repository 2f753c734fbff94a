' Maps a small lookup record keyed by a caller-chosen Short, with two 50-character text columns
' and one text column of unlimited size. VPCH keeps a Short of the same name in its VPCS_ID
' column, with no association declared.
Imports System
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports NortaVan.Data


<OptimisticLockingAttribute(False)> _
Public Class VPCS
    Inherits XPCustomObject
	Public Sub New(ByVal session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub
    Private fVPCS_ID As Short
    ''' <summary>
    ''' Key() does not auto-generate. The caller must assign VPCS_ID before saving, and a repeated
    ''' value fails on the primary key at commit.
    ''' </summary>
    <Key()> _
    Public Property VPCS_ID As Short
        Get
            Return fVPCS_ID
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("VPCS_ID", fVPCS_ID, value)
        End Set
    End Property

    Private fVPCS_GRDESC As String
    <Size(50)> _
    Public Property VPCS_GRDESC As String
        Get
            Return fVPCS_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VPCS_GRDESC", fVPCS_GRDESC, value)
        End Set
    End Property

    Private fVPCS_ICON As String
    ''' <summary>
    ''' Unlimited size means the stored text is not limited to a fixed column width.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)> _
    Public Property VPCS_ICON As String
        Get
            Return fVPCS_ICON
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VPCS_ICON", fVPCS_ICON, value)
        End Set
    End Property

    Private fVPCS_DESC As String
    <Size(50)> _
    Public Property VPCS_DESC As String
        Get
            Return fVPCS_DESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VPCS_DESC", fVPCS_DESC, value)
        End Set
    End Property

End Class
