''' <summary>
''' Maps rows of a lookup table whose Short key is the value ISMS keeps in ISST_ID. Each row holds a
''' 50-character description, enabled and default flags, and unlimited icon and color text. Because
''' it is an XPLiteObject, no lock or deferred-deletion columns are added, and every setter routes
''' through SetPropertyValue so its Session knows what changed.
''' </summary>
Public Class ISST
    Inherits DevExpress.Xpo.XPLiteObject

    Public Sub New(ByVal Session As DevExpress.Xpo.Session)
        MyBase.New(Session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    '-------------------------------------
    Private fISST_ID As Short
    ''' <summary>
    ''' No key generation: each new ISST must get a distinct ISST_ID before saving, since an
    ''' unassigned Short is 0 and a second such object would clash with the first.
    ''' </summary>
    <DevExpress.Xpo.Key()>
    Public Property ISST_ID() As Short
        Get
            Return fISST_ID
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("ISST_ID", fISST_ID, value)
        End Set
    End Property
    '-------------------------------------
    Private fISST_GRDESC As String
    <DevExpress.Xpo.Size(50)>
    Public Property ISST_GRDESC() As String
        Get
            Return fISST_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ISST_GRDESC", fISST_GRDESC, value)
        End Set
    End Property
    '-------------------------------------
    Private fISST_ENABLED As Boolean
    ''' <summary>
    ''' Both flags start False on a new object; the class enforces neither a single default row nor
    ''' any link between enabled and default.
    ''' </summary>
    Public Property ISST_ENABLED() As Boolean
        Get
            Return fISST_ENABLED
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ISST_ENABLED", fISST_ENABLED, value)
        End Set
    End Property
    '-------------------------------------
    Private fISST_DEFAULT As Boolean
    Public Property ISST_DEFAULT() As Boolean
        Get
            Return fISST_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ISST_DEFAULT", fISST_DEFAULT, value)
        End Set
    End Property
    '-------------------------------------
    Private fISST_ICON As String
    ''' <summary>
    ''' Size(-1) gives an unlimited text column for ISST_ICON, and the same applies to ISST_COLOR
    ''' below.
    ''' </summary>
    <DevExpress.Xpo.Size(-1)>
    Public Property ISST_ICON() As String
        Get
            Return fISST_ICON
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ISST_ICON", fISST_ICON, value)
        End Set
    End Property
    '-------------------------------------
    Private fISST_COLOR As String
    <DevExpress.Xpo.Size(-1)>
    Public Property ISST_COLOR() As String
        Get
            Return fISST_COLOR
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ISST_COLOR", fISST_COLOR, value)
        End Set
    End Property
    '-------------------------------------

End Class
