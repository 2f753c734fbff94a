' Public latitude and longitude fields mapped by XPO names; ToString renders them as "Lat,Lon,0"
' text.
Imports DevExpress.Xpo

Public Structure LocationStruct
    <PersistentAttribute("Lat")>
    Public Lat As String

    <PersistentAttribute("Lon")>
    Public Lon As String

    Public ReadOnly Property ToString() As String
        Get
            Return $"{Lat},{Lon},0"
        End Get
    End Property

End Structure
