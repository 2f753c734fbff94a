' Stand-in for the leg's length and travel time as the OSRM server reports them.
Namespace Osrm.Client.Models

    Partial Public Class RouteLeg
        ''' <summary>Metres.</summary>
        Public Property Distance As Double
        ''' <summary>Seconds.</summary>
        Public Property Duration As Double
    End Class

End Namespace
