''' <summary>
''' Attribute pairing a UserControlRole with a Type; both are required and read-only after
''' construction, and derived classes inherit the attribute from a tagged base.
''' </summary>
<AttributeUsage(AttributeTargets.All, Inherited:=True)> _
Public NotInheritable Class UserControlType
    Inherits Attribute

    Private _Value As UserControlRole
    Private _Infos As Type

    Public Sub New(Value As UserControlRole, Infos As Type)
        _Value = Value
        _Infos = Infos
    End Sub

    Public ReadOnly Property Value() As UserControlRole
        Get
            Return _Value
        End Get
    End Property

    Public ReadOnly Property Infos() As Type
        Get
            Return _Infos
        End Get
    End Property

End Class
