' Sector is an Auxiliary lookup record in the Sectors table that adds Lat and Lon. Both are free
' strings, so nothing here checks that they hold numbers or lie in any range. Any numeric use
' needs its own parsing.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("Sectors")> _
<oTableCategorie(TableCategorie.Auxiliar)> _
Public Class Sector
    Inherits Auxiliary

    Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fLat As String
    <oColumnRole(FieldRole.No)>
    Property Lat() As String
        Get
            Return Me.fLat
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Lat", Me.fLat, value)
        End Set
    End Property

    Private fLon As String
    <oColumnRole(FieldRole.No)>
    Property Lon() As String
        Get
            Return Me.fLon
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Lon", Me.fLon, value)
        End Set
    End Property

End Class
