Imports DevExpress.Xpo

''' <summary>
''' What the appointment screens (017) ask of an appointment's document: the constructor that links it to
''' its appointment, type and document, and whether the document is a receipt or a delivery.
''' </summary>
Partial Public Class AppDocs

    Public Sub New(session As Session, appointment As Appointment, appType As AppType, document As Invoice)
        MyBase.New(session)
        Me.Appointment = appointment
        Me.Type = appType
        Me.Document = document
    End Sub

    <NonPersistent>
    Public ReadOnly Property isReceipt As Boolean
        Get
            Return TypeOf Document Is Receipt
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property isDelivery As Boolean
        Get
            Return TypeOf Document Is Delivery
        End Get
    End Property

End Class
