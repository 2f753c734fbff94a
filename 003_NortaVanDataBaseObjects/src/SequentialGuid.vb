Imports System
Imports System.Runtime.InteropServices

Public Class SequentialGuid
    Public Declare Function UuidCreateSequential Lib "rpcrt4.dll" (ByRef id As Guid) As Integer

    Public Shared Function CreateSequentialGUID() As Guid
        Dim id As Guid
        Dim res As Integer = UuidCreateSequential(id)
        Dim b As Byte() = id.ToByteArray()

        ' UuidCreateSequential reports failure with a nonzero status, and any nonzero value is
        ' thrown.
        If res <> 0 Then
            Throw New exception("CreateSequentialGUID failed.")
        End If

        ' ToByteArray stores the first three fields (4, 2 and 2 bytes) little-endian, and
        ' reversing each one swaps its byte order in the result.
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

        Dim days As New TimeSpan(curDate.Ticks - DateBase.Ticks)
        Dim ms As New TimeSpan(curDate.Ticks - msBase.Ticks)

        Dim daysByte As Byte() = BitConverter.GetBytes(days.Days)
        Dim msByte As Byte() = BitConverter.GetBytes(CLng(ms.TotalMilliseconds / 3.333333))

        If res <> 0 Then
            Throw New exception("CreateSequentialGUID failed.")
        End If

        Array.Reverse(daysByte)
        Array.Reverse(msByte)
        ' Overwrites the last six bytes with the low two bytes of the day count, then the low four
        ' bytes of the scaled time of day, both big-endian. For example, 36,524 days gives 8E AC,
        ' and noon gives 43,200,000 / 3.333333 ≈ 12,960,001.
        Array.Copy(daysByte, daysByte.Length - 2, b, b.Length - 6, 2)
        Array.Copy(msByte, msByte.Length - 4, b, b.Length - 4, 4)
        id = New Guid(b)

        Return id
    End Function
End Class
