' Maps a Customer subtype to the XPO table Locations and adds a GeoPoint text property; both
' constructors pass only the session to the Customer base.
Imports DevExpress.Xpo

<PersistentAttribute("Locations")> _
Public Class Location
    Inherits Customer

#Region " Properties "

    Private fGeoPoint As String
    Public Property GeoPoint() As String
        Get
            Return fGeoPoint
        End Get
        Set(ByVal value As String)
            ' Goes through SetPropertyValue rather than assigning fGeoPoint directly, so XPO
            ' registers the change and the session saves the new value.
            SetPropertyValue("GeoPoint", fGeoPoint, value)
        End Set
    End Property

#End Region

#Region " Constructors "
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub


    Public Sub New(ByVal session As Session, ByVal Customer As Customer)
        MyBase.New(session)

    End Sub
#End Region

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub


End Class
