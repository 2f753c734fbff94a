''' <summary>
''' Lazily yields count consecutive Long values from start, so Range(5, 3) gives 5, 6, 7; a count of
''' zero or less yields nothing.
''' </summary>
Module Int64Enumerable
    Public Iterator Function Range(ByVal start As Long, ByVal count As Integer) As System.Collections.Generic.IEnumerable(Of Long)
        For i As Long = start To start + CLng(count) - 1L
            Yield i
        Next
    End Function
End Module
