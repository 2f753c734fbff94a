' Stand-in for the Osrm.Client package (not served): the OSRM v5 client as the screens create it. Requests come with the routing issue.
Namespace Osrm.Client.v5

    Public Class Osrm5x
        Public Sub New(url As String, Optional version As String = "v1", Optional profile As String = "driving")
            Me.Url = url
            Me.Version = version
            Me.Profile = profile
        End Sub

        Public ReadOnly Property Url As String
        Public ReadOnly Property Version As String
        Public ReadOnly Property Profile As String
    End Class

End Namespace
