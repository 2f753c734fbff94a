''' <summary>
''' Simulates a new carpet arriving at the controller by writing random values into PLC registers
''' through a late-bound server object. A shared Random feeds the small properties, and each
''' property draws a new value every time it is read. NewCarpet reads each property once and writes
''' the value with setitem under the group it is given. Station builds a group name from a random
''' entry of the Channels setting, so a caller can pass its result to NewCarpet as that group.
''' </summary>
Public Class Emulator

#Region "Constants"
    Private Const LoadOnUnloadDoor As String = "R1047"
    Private Const Pusher As String = "M1020"
    Private Const LoadedCarpet As String = "DR11"
    Private Const R1 As String = "R1"
    Private Const R2 As String = "R2"
    Private Const R3 As String = "R3"
    Private Const R4 As String = "R4"
    Private Const R5 As String = "R5"
    Private Const R6 As String = "R6"
    Private Const R7 As String = "R7"
    Private Const R9 As String = "R9"
    Private Const R10 As String = "R10"
    Private Const R13 As String = "R13"
    Private Const R14 As String = "R14"
    Private Const R15 As String = "R15"
    Private Const R16 As String = "R16"
    Private Const R17 As String = "R17"
    Private Const R18 As String = "R18"
    Private Const R19 As String = "R19"
    Private Const R20 As String = "R20"
    Private Const R21 As String = "R21"
    Private Const R22 As String = "R22"
    Private Const R23 As String = "R23"
    Private Const R24 As String = "R24"
    Private Const R25 As String = "R25"
    Private Const CarpetRegister As String = "DR11"
#End Region

#Region "Shared Objects"
    Private Shared Generator As New Random
    Private Shared UniqueNumbers As New HashSet(Of Short)
#End Region

#Region "Shared Properties"
    Private Shared CategoryRanges() As Short = {111, 211, 311, 411, 511, 611, 711, 1211, 1311, 1411, 811, 911, 1011, 1111, 1511, 1711, 1811, 1611, 1911, 2011, 2111, 2211, 2311, 2411, 2511, 2611}

    ''' <summary>
    ''' Each division is floating point and is converted back to Short, which gives -32768, -16384,
    ''' -8192, -4096, -2048 and -1024.
    ''' </summary>
    Private Shared ClientRanges() As Short = {Short.MinValue, Short.MinValue / 2, Short.MinValue / 4, Short.MinValue / 8, Short.MinValue / 16, Short.MinValue / 32}

    Private Shared ReadOnly Property Carpet() As Short
        Get
            ' Next excludes its upper bound, so the carpet number runs from 29000 to 29999 and
            ' fits in a Short.
            Return Generator.Next(29000, 30000)
        End Get
    End Property

    Private Shared ReadOnly Property Toggle() As Short
        Get
            Return Generator.Next(0, 2)
        End Get
    End Property

    Private Shared ReadOnly Property Client() As Short
        Get
            Dim index = Generator.Next(0, ClientRanges.Length)

            Return ClientRanges(index)
        End Get
    End Property

    Private Shared ReadOnly Property Category() As Short
        Get
            Dim index = Generator.Next(0, CategoryRanges.Length)

            Return CategoryRanges(index)
        End Get
    End Property

    Private Shared ReadOnly Property Length() As Int32
        Get
            Return Generator.Next(50, 600)
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Empty entries from doubled or trailing commas are dropped here, and Station trims the spaces
    ''' later. If no entries are left, Station's index 0 is out of range.
    ''' </summary>
    Private Shared Channels() As String = My.Settings.Channels.Split({","c}, StringSplitOptions.RemoveEmptyEntries)

    Public Shared ReadOnly Property Station() As String
        Get
            Dim count = Channels.Length
            Dim index = Generator.Next(0, count)
            Dim channel = Channels(index).Trim(" "c)
            ' For example, a setting of "1, 4" can yield "Channel4.Station0.Group0".
            Return $"Channel{channel}.Station0.Group0"
        End Get
    End Property

    ''' <summary>
    ''' Μεταβιβάζει έναν καινούργιο χαλί
    ''' </summary>
    Public Shared Sub NewCarpet(ByVal server As Object, ByVal FatekGroup As String)
        ' With no server the call does nothing. Every setitem below is late-bound, so the method
        ' is looked up only at run time.
        If Object.Equals(server, Nothing) Then Return

        With server
            .setitem(FatekGroup, LoadedCarpet, Carpet)
            .setitem(FatekGroup, R21, Date.Today.Year)
            .setitem(FatekGroup, R7, Toggle)

            ' With SuppressCategory set, R4 gets 0 instead of one of the 26 values in
            ' CategoryRanges.
            If My.Settings.SuppressCategory Then
                .setitem(FatekGroup, R4, 0)
            Else
                .setitem(FatekGroup, R4, Category)
            End If

            ' Length is read twice, so R1 and R2 each get their own value from 50 to 599.
            .setitem(FatekGroup, R1, Length)
            .setitem(FatekGroup, R2, Length)
            .setitem(FatekGroup, R6, Client)
        End With
    End Sub
End Class
