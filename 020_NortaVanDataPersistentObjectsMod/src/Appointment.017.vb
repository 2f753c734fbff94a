Imports DevExpress.Xpo

''' <summary>
''' The numbers of an appointment's customer as text, which the routes screen (017) matches with the numbers of
''' the route campaign's messages.
''' </summary>
Partial Public Class Appointment

    <NonPersistent>
    Public ReadOnly Property MobileStr As String
        Get
            Return If(Customer Is Nothing, Nothing, Customer.MobilePhone)
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property PhoneStr As String
        Get
            Return If(Customer Is Nothing, Nothing, Customer.HomePhone)
        End Get
    End Property

End Class
