' Stand-in for trusting one class (not its whole assembly) when layouts are deserialized; the list is kept.
Namespace DevExpress.Utils

    Partial Public Class DeserializationSettings
        Private Shared ReadOnly _trustedTypes As New List(Of Type)

        Public Shared Sub RegisterTrustedClass(type As Type)
            If type IsNot Nothing AndAlso Not _trustedTypes.Contains(type) Then _trustedTypes.Add(type)
        End Sub

        Public Shared Function IsTrusted(type As Type) As Boolean
            Return IsTrusted(type.Assembly) OrElse _trustedTypes.Contains(type)
        End Function
    End Class

End Namespace
