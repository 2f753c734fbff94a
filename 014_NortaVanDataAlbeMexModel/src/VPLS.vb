' Maps a lookup record keyed by a Short that the caller supplies, alongside two 50-character text
' columns and one unlimited text column.
Imports System
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports NortaVan.Data


<OptimisticLockingAttribute(False)> _
Public Class VPLS
    Inherits XPCustomObject
	Public Sub New(ByVal session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub
    Private fVPLS_ID As Short
    ''' <summary>
    ''' The key is not generated. Saving two objects with the same VPLS_ID fails at the database
    ''' primary key, and 0 is the value a new object starts with.
    ''' </summary>
    <Key()> _
    Public Property VPLS_ID As Short
        Get
            Return fVPLS_ID
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("VPLS_ID", fVPLS_ID, value)
        End Set
    End Property

    Private fVPLS_GRDESC As String
    <Size(50)> _
    Public Property VPLS_GRDESC As String
        Get
            Return fVPLS_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VPLS_GRDESC", fVPLS_GRDESC, value)
        End Set
    End Property

    Private fVPLS_ICON As String
    ''' <summary>
    ''' Unlimited size maps to a large text column, unlike the fixed 50-character description
    ''' columns.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)> _
    Public Property VPLS_ICON As String
        Get
            Return fVPLS_ICON
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VPLS_ICON", fVPLS_ICON, value)
        End Set
    End Property

    Private fVPLS_DESC As String
    <Size(50)> _
    Public Property VPLS_DESC As String
        Get
            Return fVPLS_DESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VPLS_DESC", fVPLS_DESC, value)
        End Set
    End Property

End Class
