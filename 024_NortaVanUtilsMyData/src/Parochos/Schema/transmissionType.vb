Namespace Parochos.Schema.Serialization

    ''' <summary>
    ''' How a sent document reaches myDATA through the provider: on its own, as soon as it is received.
    ''' </summary>
    Public Enum transmissionType As Short
        [single] = 1
    End Enum

End Namespace
