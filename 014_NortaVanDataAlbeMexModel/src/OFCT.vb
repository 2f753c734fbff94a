' Maps one OFCT row to XPO. Each setter passes through SetPropertyValue, which stores the value in
' the backing field and raises change notification so XPO tracks the object as modified. As an
' XPLiteObject it has no optimistic-lock column, and deleting it removes the row rather than
' marking it.
Imports DevExpress.Xpo

Public Class OFCT
    Inherits XPLiteObject

    Private fOFCT_ID As Guid
    Private fOFCT_GRDESC As String
    Private fOFCT_TXT As String
    Private fOFCT_DEFAULT As Boolean

    ''' <summary>
    ''' Key(True) lets XPO generate the Guid on first save, so a new OFCT does not need OFCT_ID set
    ''' by the caller.
    ''' </summary>
    <Key(True)>
    Public Property OFCT_ID As Guid
        Get
            Return fOFCT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("OFCT_ID", fOFCT_ID, value)
        End Set
    End Property

    <Size(150)>
    Public Property OFCT_GRDESC As String
        Get
            Return fOFCT_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OFCT_GRDESC", fOFCT_GRDESC, value)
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

    Public Property OFCT_DEFAULT As Boolean
        Get
            Return fOFCT_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("OFCT_DEFAULT", fOFCT_DEFAULT, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
