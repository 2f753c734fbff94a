''' <summary>
''' Has only an empty constructor, so instances hold no state.
''' </summary>
Friend Class Split_Receipt
    Public Sub New()

    End Sub

End Class
