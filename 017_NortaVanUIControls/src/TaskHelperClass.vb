''' <summary>
''' The running task of a page's overlay (pg_UltraMobile): its cancel button calls Cancel.
''' </summary>
Public Class TaskHelperClass

    Public ReadOnly Property Cancellation As New System.Threading.CancellationTokenSource

    Public Sub Cancel()
        Cancellation.Cancel()
    End Sub

End Class
