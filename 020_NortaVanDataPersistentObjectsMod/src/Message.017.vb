Imports DevExpress.Xpo

''' <summary>
''' The numbers of the customer a message went to, which the routes screen (017) matches with a stop's numbers.
''' </summary>
Partial Public Class Message

    <NonPersistent>
    Public ReadOnly Property CustomerMobile As String
        Get
            Return If(Customer Is Nothing, Nothing, Customer.MobilePhone)
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property CustomerPhone As String
        Get
            Return If(Customer Is Nothing, Nothing, Customer.HomePhone)
        End Get
    End Property

End Class
