Imports DevExpress.Xpo

''' <summary>
''' Maps one text block. As an XPLiteObject it has no optimistic locking and no deferred
''' deletion, so concurrent saves overwrite each other and Delete removes the row.
''' </summary>
Public Class OFAC
    Inherits XPLiteObject

    Private fOFAC_ID As Guid
    ''' <summary>
    ''' Key(True) is set without a column default. XPO generates the Guid for new objects, but a
    ''' row inserted outside XPO must supply its own OFAC_ID.
    ''' </summary>
    <Key(True)>
    Public Property OFAC_ID() As Guid
        Get
            Return fOFAC_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("OFAC_ID", fOFAC_ID, Value)
        End Set
    End Property

    Private fOFAC_GRDESC As String
    <Size(150)>
    Public Property OFAC_GRDESC() As String
        Get
            Return fOFAC_GRDESC
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("OFAC_GRDESC", fOFAC_GRDESC, Value)
        End Set
    End Property

    Private fOFAC_TXT As String
    ''' <summary>
    ''' Size(-1) makes this text column unlimited in length.
    ''' </summary>
    <Size(-1)>
    Public Property OFAC_TXT() As String
        Get
            Return fOFAC_TXT
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("OFAC_TXT", fOFAC_TXT, Value)
        End Set
    End Property

    Private fOFAC_DEFAULT As Boolean
    ''' <summary>
    ''' Nothing here limits this flag to one row. Readers must handle none or several rows
    ''' having it set.
    ''' </summary>
    Public Property OFAC_DEFAULT() As Boolean
        Get
            Return fOFAC_DEFAULT
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("OFAC_DEFAULT", fOFAC_DEFAULT, Value)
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
