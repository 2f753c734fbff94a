''' <summary>
''' The appointment a message was sent about, which the appointment screens (017) look it up by and detach.
''' </summary>
Partial Public Class AppMessage

    Private fAppointment As Appointment
    Public Property Appointment As Appointment
        Get
            Return fAppointment
        End Get
        Set(value As Appointment)
            SetPropertyValue(NameOf(Appointment), fAppointment, value)
        End Set
    End Property

End Class
