' Builds version-1 style GUIDs from a strictly rising tick count, a per-process random clock
' sequence and a node address. UuidCreateSequential updates the shared tick and node state under a
' lock. CreateSequentialGUID reverses the byte order of the first three fields. CreateTimeGUID
' instead overwrites the last six bytes with a day count and a time-of-day value.
Imports System
Imports System.Runtime.InteropServices

Public Class SequentialGuid
    ''' <summary>
    ''' Guards _lastTicks and _node across threads.
    ''' </summary>
    Private Shared ReadOnly _lock As New Object
    Private Shared _lastTicks As Long
    ''' <summary>
    ''' Chosen once per process from 0 to &amp;H3FFF, so it fits the 14 bits written into bytes 8
    ''' and 9.
    ''' </summary>
    Private Shared ReadOnly _clockSeq As Integer = New Random().Next(&H4000)
    Private Shared _node As Byte()

    ''' <summary>
    ''' Managed version-1 UUID in place of rpcrt4's UuidCreateSequential (no such DLL here): 100-ns
    ''' ticks since 15 Oct 1582, clock sequence and the first network card's address, the first
    ''' three fields little-endian as Windows returns them. Returns 0 (RPC_S_OK).
    ''' </summary>
    Public Shared Function UuidCreateSequential(ByRef id As Guid) As Integer
        Dim ticks As Long
        SyncLock _lock
            ticks = DateTime.UtcNow.Ticks - New DateTime(1582, 10, 15, 0, 0, 0, DateTimeKind.Utc).Ticks
            ' Two calls within one tick still give increasing values.
            If ticks <= _lastTicks Then ticks = _lastTicks + 1
            _lastTicks = ticks
            If _node Is Nothing Then
                ' The node is resolved on first use from the first interface with a six-byte
                ' address that is not all zeros.
                _node = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces().Select(Function(n) n.GetPhysicalAddress().GetAddressBytes()).FirstOrDefault(Function(a) a.Length = 6 AndAlso a.Any(Function(x) x <> 0))
                If _node Is Nothing Then
                    _node = New Byte(5) {}
                    Call New Random().NextBytes(_node)
                    ' Without a card address, a random node gets the lowest bit of its first byte
                    ' forced on, as the standard requires for non-card nodes.
                    _node(0) = _node(0) Or CByte(1)
                End If
            End If
        End SyncLock
        Dim b(15) As Byte
        ' Bytes 0–7 hold the 60-bit tick count split 32/16/12. The top nibble of bytes 6–7 is set
        ' to version 1, and BitConverter writes each field little-endian.
        BitConverter.GetBytes(CUInt(ticks And &HFFFFFFFFL)).CopyTo(b, 0)
        BitConverter.GetBytes(CUShort((ticks >> 32) And &HFFFF)).CopyTo(b, 4)
        BitConverter.GetBytes(CUShort(((ticks >> 48) And &HFFF) Or &H1000)).CopyTo(b, 6)
        ' The top two bits of byte 8 become binary 10, leaving six bits for the clock sequence's
        ' high part.
        b(8) = CByte(((_clockSeq >> 8) And &H3F) Or &H80)
        b(9) = CByte(_clockSeq And &HFF)
        Array.Copy(_node, 0, b, 10, 6)
        id = New Guid(b)
        Return 0
    End Function

    Public Shared Function CreateSequentialGUID() As Guid
        Dim id As Guid
        Dim res As Integer = UuidCreateSequential(id)
        Dim b As Byte() = id.ToByteArray()

        If res <> 0 Then
            Throw New exception("CreateSequentialGUID failed.")
        End If

        ' Guid(byte()) reads the first three fields little-endian, so reversing them changes how
        ' those fields appear in the GUID's text form.
        Array.Reverse(b, 0, 4)
        Array.Reverse(b, 4, 2)
        Array.Reverse(b, 6, 2)
        id = New Guid(b)

        Return id
    End Function

    Public Shared Function CreateTimeGUID() As Guid
        Dim id As Guid
        Dim res As Integer = UuidCreateSequential(id)
        Dim b As Byte() = id.ToByteArray()

        Dim DateBase As New DateTime(1900, 1, 1)
        Dim curDate As DateTime = DateTime.Now
        Dim msBase As New DateTime(curDate.Year, curDate.Month, curDate.Day)

        ' Days count from 1900-01-01, and ms from local midnight. Example: at 00:00:01, 1000 /
        ' 3.333333 rounds to 300.
        Dim days As New TimeSpan(curDate.Ticks - DateBase.Ticks)
        Dim ms As New TimeSpan(curDate.Ticks - msBase.Ticks)

        Dim daysByte As Byte() = BitConverter.GetBytes(days.Days)
        Dim msByte As Byte() = BitConverter.GetBytes(CLng(ms.TotalMilliseconds / 3.333333))

        If res <> 0 Then
            Throw New exception("CreateSequentialGUID failed.")
        End If

        ' After reversal both arrays are big-endian, so copying their tails writes the low two day
        ' bytes into bytes 10–11 and the low four time bytes into bytes 12–15.
        Array.Reverse(daysByte)
        Array.Reverse(msByte)
        Array.Copy(daysByte, daysByte.Length - 2, b, b.Length - 6, 2)
        Array.Copy(msByte, msByte.Length - 4, b, b.Length - 4, 4)
        id = New Guid(b)

        Return id
    End Function
End Class
