' Stores a municipality in the Municipalities table with the name it was found as, latitude and
' longitude kept as strings, and a polygon id. Location is not stored; it joins the two
' coordinates into one comma-separated value.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("Municipalities")> <oTableCategorie(TableCategorie.Municipalities)> Public Class Municipality
    Inherits Auxiliary

    Private fFoundAs As String
    Private fLat As String
    Private fLon As String
    Private fPolygonID As Integer

    Public Property FoundAs As String
        Get
            Return fFoundAs
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("FoundAs", fFoundAs, value)
        End Set
    End Property
    ''' <summary>
    ''' Lat and Lon are strings, not numbers, so they are stored exactly as entered and nothing here
    ''' checks that they are numeric.
    ''' </summary>
    <oColumnRole(FieldRole.dNumber)> Public Property Lat As String
        Get
            Return fLat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Lat", fLat, value)
        End Set
    End Property
    <oColumnRole(FieldRole.dNumber)> Public Property Lon As String
        Get
            Return fLon
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Lon", fLon, value)
        End Set
    End Property
    ''' <summary>
    ''' Integer field with no column default, so a new Municipality has PolygonID 0 until one is
    ''' assigned.
    ''' </summary>
    <oColumnRole(FieldRole.PolygonID)>
    Public Property PolygonID As Integer
        Get
            Return fPolygonID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PolygonID", fPolygonID, value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    ''' <summary>
    ''' to be used for localising purposes by google maps only.
    ''' </summary> 
    <PersistentAlias("Concat([Lat], ',',[Lon])")> <oColumnRole(FieldRole.dLatLng)> Public ReadOnly Property Location As String
        Get
            Return CStr(EvaluateAlias("Location"))
        End Get
    End Property

End Class
