' Maps a lookup record keyed by a caller-assigned Short, with two text columns limited to 50
' characters and one text column of unlimited length.
Imports System
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports NortaVan.Data


<OptimisticLockingAttribute(False)> _
Public Class VPIS
    Inherits XPCustomObject
	Public Sub New(ByVal session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub
    Private fVPIS_ID As Short
    ''' <summary>
    ''' Key() without AutoGenerate, so the caller picks VPIS_ID. A new object carries 0 until it is
    ''' assigned, and a second unsaved object left at 0 would collide with the first on commit.
    ''' </summary>
    <Key()> _
    Public Property VPIS_ID As Short
        Get
            Return fVPIS_ID
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("VPIS_ID", fVPIS_ID, value)
        End Set
    End Property

    Private fVPIS_GRDESC As String
    <Size(50)> _
    Public Property VPIS_GRDESC As String
        Get
            Return fVPIS_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VPIS_GRDESC", fVPIS_GRDESC, value)
        End Set
    End Property

    Private fVPIS_ICON As String
    ''' <summary>
    ''' Unlimited size; the other two strings are capped at 50 characters in the generated schema.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)> _
    Public Property VPIS_ICON As String
        Get
            Return fVPIS_ICON
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VPIS_ICON", fVPIS_ICON, value)
        End Set
    End Property

    Private fVPIS_DESC As String
    <Size(50)> _
    Public Property VPIS_DESC As String
        Get
            Return fVPIS_DESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VPIS_DESC", fVPIS_DESC, value)
        End Set
    End Property

End Class
