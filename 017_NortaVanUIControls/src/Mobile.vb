''' <summary>
''' Holds a shared appointment import function, which as written returns False.
''' </summary>
Public Class Mobile
    Public Shared Function ImportDocument(Row As Data.UltraMobile.Model.Appointment) As Boolean

    End Function
End Class
