''' <summary>
''' Class-only attribute holding one string, set once by its constructor; classes derived from a
''' tagged class inherit it.
''' </summary>
<AttributeUsage(AttributeTargets.Class, Inherited:=True)> _
Public NotInheritable Class Persistent
    Inherits Attribute

    Private _Value As String

    Public Sub New(Value As String)
        _Value = Value
    End Sub

    Public ReadOnly Property Value() As String
        Get
            Return _Value
        End Get
    End Property

End Class
