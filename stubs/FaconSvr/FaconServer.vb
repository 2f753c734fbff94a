' Stand-in for the Fatek FaconSvr.FaconServer COM object (a PLC, not to be had): its registers live in a text file beside the project.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace FaconSvr
    ''' <summary>
    ''' The PLC's registers, kept per station ("Channel1.Station0.Group0") in "&lt;project&gt;.registers",
    ''' one "station register value" line each, so another process (the README command, a test) sets
    ''' what the program reads. Unset registers read 0; M registers hold 0 or 1, R registers a 16-bit
    ''' word, D/DR registers a 32-bit value.
    ''' </summary>
    <ProgId("FaconSvr.FaconServer")>
    <ComVisible(True)>
    Public Class FaconServer
        Private _Project As String
        Private _Connected As Boolean

        Public Sub openproject(fileName As String)
            If Not File.Exists(fileName) Then Throw New FileNotFoundException("Facon project not found", fileName)
            _Project = Path.GetFullPath(fileName)
            _Connected = False
        End Sub

        Public Sub connect()
            If _Project Is Nothing Then Throw New InvalidOperationException("No Facon project is open")
            _Connected = True
        End Sub

        Public Sub disconnect()
            _Connected = False
        End Sub

        Public Function getitem(station As String, register As String) As Object
            Dim value As Integer = 0
            Read().TryGetValue(Key(station, register), value)
            Return value
        End Function

        Public Sub setitem(station As String, register As String, value As Object)
            Dim regs = Read()
            regs(Key(station, register)) = Word(register, CLng(value))
            Using w As New StreamWriter(RegistersFile(), False)
                For Each r In regs
                    w.WriteLine($"{r.Key} {r.Value}")
                Next
            End Using
        End Sub

        ''' <summary>The value as the register holds it: a bit, a 16-bit word or a 32-bit double word.</summary>
        Private Shared Function Word(register As String, value As Long) As Integer
            Dim name = register.ToUpperInvariant()
            If name.StartsWith("M") OrElse name.StartsWith("X") OrElse name.StartsWith("Y") Then Return If(value <> 0, 1, 0)
            If name.StartsWith("DR") OrElse name.StartsWith("DD") Then Return BitConverter.ToInt32(BitConverter.GetBytes(value), 0)
            Return BitConverter.ToInt16(BitConverter.GetBytes(value), 0)
        End Function

        Private Shared Function Key(station As String, register As String) As String
            Return $"{station.Trim()} {register.Trim().ToUpperInvariant()}"
        End Function

        Private Function RegistersFile() As String
            If Not _Connected Then Throw New InvalidOperationException("The PLC is not connected")
            Return _Project & ".registers"
        End Function

        Private Function Read() As Dictionary(Of String, Integer)
            Dim regs As New Dictionary(Of String, Integer)
            Dim file = RegistersFile()
            If IO.File.Exists(file) Then
                For Each line In IO.File.ReadAllLines(file)
                    Dim parts = line.Split(" "c)
                    If parts.Length = 3 Then regs($"{parts(0)} {parts(1)}") = CInt(parts(2))
                Next
            End If
            Return regs
        End Function
    End Class

    ''' <summary>
    ''' Sets registers by hand, as the line's sorter would:
    ''' FaconSvr.exe &lt;project.fcs&gt; &lt;station&gt; REG=value [REG=value …]
    ''' </summary>
    Public Module Program
        Public Function Main(args As String()) As Integer
            If args.Length < 3 Then
                Console.Error.WriteLine("usage: FaconSvr.exe <project.fcs> <Channel1.Station0.Group0> REG=value [REG=value ...]")
                Return 2
            End If
            Dim server As New FaconServer
            server.openproject(args(0))
            server.connect()
            For Each pair In args.Skip(2)
                Dim kv = pair.Split("="c)
                server.setitem(args(1), kv(0), CLng(kv(1)))
                Console.WriteLine($"{args(1)} {kv(0).ToUpperInvariant()} = {server.getitem(args(1), kv(0))}")
            Next
            Return 0
        End Function
    End Module
End Namespace
