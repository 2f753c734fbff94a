Imports DevExpress.Xpo

''' <summary>
''' Maps one product status row. As an XPLiteObject it has no optimistic locking and no deferred
''' deletion, so concurrent saves overwrite each other and Delete removes the row.
''' </summary>
Public Class MTRS
    Inherits XPLiteObject

    Private fMTRS_ID As Guid
    ''' <summary>
    ''' XPO generates the Guid for new objects. The newid() default only covers rows inserted
    ''' outside XPO.
    ''' </summary>
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property MTRS_ID() As Guid
        Get
            Return fMTRS_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("MTRS_ID", fMTRS_ID, Value)
        End Set
    End Property

    Private fMTRS_GRDESC As String
    <Size(50)>
    Public Property MTRS_GRDESC() As String
        Get
            Return fMTRS_GRDESC
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("MTRS_GRDESC", fMTRS_GRDESC, Value)
        End Set
    End Property

    Private fMTRS_ICON As String
    <Size(50)>
    Public Property MTRS_ICON() As String
        Get
            Return fMTRS_ICON
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("MTRS_ICON", fMTRS_ICON, Value)
        End Set
    End Property

    Private fMTRS_SFH As Boolean
    ''' <summary>
    ''' Booleans cannot be Nothing, and both flags start False on a new object.
    ''' </summary>
    Public Property MTRS_SFH() As Boolean
        Get
            Return fMTRS_SFH
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("MTRS_SFH", fMTRS_SFH, Value)
        End Set
    End Property

    Private fMTRS_SW As Boolean
    Public Property MTRS_SW() As Boolean
        Get
            Return fMTRS_SW
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("MTRS_SW", fMTRS_SW, Value)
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
