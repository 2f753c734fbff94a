Namespace Global.NortaVan.Core.General
''' <summary>
''' Marks a model property that must be filled: the editors (007 oTextEdit.Required) look it up by
''' the name "Required" and show a red asterisk on its caption when Value is True.
''' </summary>
<AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
Public Class Required
    Inherits Attribute

    Public Sub New(ByVal Value As Boolean)
        Me.Value = Value
    End Sub

    Public ReadOnly Property Value As Boolean
End Class
End Namespace
