' Maps one row of the XPO table STAQ with a Guid key, a Short, a 150-character description, three
' unlimited-length strings and an enabled flag. As an XPLiteObject it has no lock or
' deferred-deletion columns, so deletes remove rows at once.
Imports DevExpress.Xpo

Public Class STAQ
    Inherits XPLiteObject

    Public Sub New(session As Session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Called only for new instances; loaded ones skip it.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub

    Private fSTAQ_ID As Guid
    Private fSTAQ_MDL As Short
    Private fSTAQ_ICON As String
    Private fSTAQ_GRDESC As String
    Private fSTAQ_QUERY As String
    Private fSTAQ_DVIEW As String
    Private fSTAQ_ENABLED As Boolean

    ''' <summary>
    ''' Two sources for one key: XPO supplies the Guid itself, so the (newid()) SQL default, placed
    ''' on the column when XPO creates the schema, only fills rows inserted without that column,
    ''' such as those written outside XPO.
    ''' </summary>
    <Key(True), ColumnDbDefaultValue("(newid())")>
    Public Property STAQ_ID As Guid
        Get
            Return fSTAQ_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("STAQ_ID", fSTAQ_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' Short column, so values must fit -32768 to 32767.
    ''' </summary>
    Public Property STAQ_MDL As Short
        Get
            Return fSTAQ_MDL
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("STAQ_MDL", fSTAQ_MDL, value)
        End Set
    End Property
    ''' <summary>
    ''' The icon is unlimited text here, whereas SSCC and SSCT store icons as byte arrays.
    ''' </summary>
    <Size(-1)>
    Public Property STAQ_ICON As String
        Get
            Return fSTAQ_ICON
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("STAQ_ICON", fSTAQ_ICON, value)
        End Set
    End Property
    <Size(150)>
    Public Property STAQ_GRDESC As String
        Get
            Return fSTAQ_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("STAQ_GRDESC", fSTAQ_GRDESC, value)
        End Set
    End Property
    <Size(-1)>
    Public Property STAQ_QUERY As String
        Get
            Return fSTAQ_QUERY
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("STAQ_QUERY", fSTAQ_QUERY, value)
        End Set
    End Property
    <Size(-1)>
    Public Property STAQ_DVIEW As String
        Get
            Return fSTAQ_DVIEW
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("STAQ_DVIEW", fSTAQ_DVIEW, value)
        End Set
    End Property
    Public Property STAQ_ENABLED As Boolean
        Get
            Return fSTAQ_ENABLED
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("STAQ_ENABLED", fSTAQ_ENABLED, value)
        End Set
    End Property
End Class
