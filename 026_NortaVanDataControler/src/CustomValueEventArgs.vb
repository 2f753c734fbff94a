''' <summary>
''' Carries one property path from the descriptor to the CustomValue handlers and brings the answer
''' back. Handled starts False and CustomValue starts Nothing. A handler's value replaces the normal
''' lookup only when Handled is set to True; setting CustomValue alone changes nothing.
''' </summary>
Public Class CustomValueEventArgs
    Inherits System.EventArgs

    Public Sub New(ByVal propertyName As String)
        Me.fPropertyName = propertyName
    End Sub

    Private fCustomValue As Object
    Public Property CustomValue() As Object
        Get
            Return fCustomValue
        End Get

        Set(ByVal value As Object)
            fCustomValue = value
        End Set
    End Property

    Private fPropertyName As String
    Public ReadOnly Property PropertyName() As String
        Get
            Return fPropertyName
        End Get
    End Property

    Private fHandled As Boolean
    Public Property Handled() As Boolean
        Get
            Return fHandled
        End Get

        Set(ByVal value As Boolean)
            fHandled = value
        End Set
    End Property

End Class
