Imports DevExpress.Xpo

''' <summary>
''' Maps one text block. As an XPLiteObject it has no optimistic locking and no deferred
''' deletion, so concurrent saves overwrite each other and Delete removes the row.
''' </summary>
Public Class OFCL
    Inherits XPLiteObject

    Private fOFCL_ID As Guid
    ''' <summary>
    ''' Key(True) is set without a column default. XPO generates the Guid for new objects, but a
    ''' row inserted outside XPO must supply its own OFCL_ID.
    ''' </summary>
    <Key(True)>
    Public Property OFCL_ID() As Guid
        Get
            Return fOFCL_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("OFCL_ID", fOFCL_ID, Value)
        End Set
    End Property

    Private fOFCL_GRDESC As String
    <Size(150)>
    Public Property OFCL_GRDESC() As String
        Get
            Return fOFCL_GRDESC
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("OFCL_GRDESC", fOFCL_GRDESC, Value)
        End Set
    End Property

    Private fOFCL_TXT As String
    ''' <summary>
    ''' Size(-1) makes this text column unlimited in length.
    ''' </summary>
    <Size(-1)>
    Public Property OFCL_TXT() As String
        Get
            Return fOFCL_TXT
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("OFCL_TXT", fOFCL_TXT, Value)
        End Set
    End Property

    Private fOFCL_DEFAULT As Boolean
    ''' <summary>
    ''' Nothing here limits this flag to one row. Readers must handle none or several rows
    ''' having it set.
    ''' </summary>
    Public Property OFCL_DEFAULT() As Boolean
        Get
            Return fOFCL_DEFAULT
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("OFCL_DEFAULT", fOFCL_DEFAULT, Value)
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
