' Reads the full contents of a file or a memory stream into a byte array sized from the stream's
' Length.
Namespace Helpers
Friend Class GetBytes
    Implements IDisposable

    Public Function XMLtoByte(ByVal FilePath As String) As Byte()
        Dim fs As IO.FileStream = IO.File.OpenRead(FilePath)
        XMLtoByte = ReadWholeArray(fs)
    End Function
    Public Function XMLtoByte(ByVal Stream As IO.MemoryStream) As Byte()
        XMLtoByte = ReadWholeArray(Stream)
    End Function

    Public Shared Function ReadWholeArray(ByVal stream As IO.Stream) As Byte()
        ' The upper bound is Length - 1, so a zero-length stream gives an empty array and the loop
        ' never runs. Reading starts at the stream's current position.
        Dim data(CInt(stream.Length - 1)) As Byte
        Dim offset As Integer = 0
        Dim remaining As Integer = data.Length
        While remaining > 0
            ' Read may return fewer bytes than requested, so the loop moves offset on until the
            ' array is full. For a length of 10, reads of 6 and then 4 finish it, and a 0 return
            ' before that throws.
            Dim read As Integer = stream.Read(data, offset, remaining)
            If read <= 0 Then Throw New IO.EndOfStreamException(String.Format("End of stream reached with {0} bytes left to read", remaining))
            remaining -= read
            offset += read
        End While
        Return data
    End Function
    Sub Dispose() Implements System.IDisposable.Dispose
        ' Only finalization is suppressed, because the class itself holds nothing to release.
        GC.SuppressFinalize(Me)
    End Sub

End Class
End Namespace
