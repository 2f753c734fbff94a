Imports DevExpress.Xpo

''' <summary>
''' Maps one text block. As an XPLiteObject it has no optimistic locking and no deferred
''' deletion, so concurrent saves overwrite each other and Delete removes the row.
''' </summary>
Public Class OFCP
    Inherits XPLiteObject

    Private fOFCP_ID As Guid
    ''' <summary>
    ''' Key(True) is set without a column default. XPO generates the Guid for new objects, but a
    ''' row inserted outside XPO must supply its own OFCP_ID.
    ''' </summary>
    <Key(True)>
    Public Property OFCP_ID() As Guid
        Get
            Return fOFCP_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("OFCP_ID", fOFCP_ID, Value)
        End Set
    End Property

    Private fOFCP_GRDESC As String
    <Size(150)>
    Public Property OFCP_GRDESC() As String
        Get
            Return fOFCP_GRDESC
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("OFCP_GRDESC", fOFCP_GRDESC, Value)
        End Set
    End Property

    Private fOFCP_TXT As String
    ''' <summary>
    ''' Size(-1) makes this text column unlimited in length.
    ''' </summary>
    <Size(-1)>
    Public Property OFCP_TXT() As String
        Get
            Return fOFCP_TXT
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("OFCP_TXT", fOFCP_TXT, Value)
        End Set
    End Property

    Private fOFCP_DEFAULT As Boolean
    ''' <summary>
    ''' Nothing here limits this flag to one row. Readers must handle none or several rows
    ''' having it set.
    ''' </summary>
    Public Property OFCP_DEFAULT() As Boolean
        Get
            Return fOFCP_DEFAULT
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("OFCP_DEFAULT", fOFCP_DEFAULT, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here. Place this code in the AfterConstruction method instead.
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place your initialization code here instead of the constructor.
    End Sub
End Class
