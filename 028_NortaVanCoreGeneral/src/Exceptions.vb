Namespace Exceptions

    ''' <summary>
    ''' One finding of an invoice check. EventType is its severity (Critical stops printing,
    ''' Warning asks); Field holds the full class name of the record it is about, or Nothing.
    ''' </summary>
    Public Class InvoiceValidationException
        Inherits Exception

        Private _Field As String
        Private _Group As MyData.InvErrorGroup
        Private _EventType As System.Diagnostics.TraceEventType

        Public Sub New(Message As String, Group As MyData.InvErrorGroup, EventType As System.Diagnostics.TraceEventType)
            Me.New(Nothing, Message, Group, EventType)
        End Sub
        Public Sub New(Field As String, Message As String, Group As MyData.InvErrorGroup, EventType As System.Diagnostics.TraceEventType)
            MyBase.New(Message)
            _Field = Field
            _Group = Group
            _EventType = EventType
        End Sub

        Public ReadOnly Property Field As String
            Get
                Return _Field
            End Get
        End Property
        Public ReadOnly Property EventType As System.Diagnostics.TraceEventType
            Get
                Return _EventType
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A record was changed or deleted by someone else since it was read.
    ''' </summary>
    Public Class ConcurrencyException
        Inherits Exception

        Public Sub New(Message As String)
            MyBase.New(Message)
        End Sub
    End Class

    ''' <summary>
    ''' The value of a task could not be worked out.
    ''' </summary>
    Public Class TaskCalculationExeption
        Inherits Exception
    End Class

    ''' <summary>
    ''' No price was found for a task.
    ''' </summary>
    Public Class PriceNotFoundExeption
        Inherits Exception
    End Class

End Namespace
