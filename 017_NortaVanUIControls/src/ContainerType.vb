''' <summary>
''' Attribute that tags any target with a ContainerRole and an optional editor name, which is
''' Nothing when omitted; derived classes inherit it, and both values are fixed by the constructor.
''' </summary>
<AttributeUsage(AttributeTargets.All, Inherited:=True)> _
Public NotInheritable Class ContainerType
    Inherits Attribute

    Private _Value As ContainerRole
    Private _EditorName As String

    Public Sub New(Value As ContainerRole, Optional EditorName As String = Nothing)
        _Value = Value
        _EditorName = EditorName
    End Sub

    Public ReadOnly Property Value() As ContainerRole
        Get
            Return _Value
        End Get
    End Property
    Public ReadOnly Property EditorName() As String
        Get
            Return _EditorName
        End Get
    End Property
End Class
