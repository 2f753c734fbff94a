' Lists the machines reported by the Windows network browser through the Netapi32 NetServerEnum
' call, and returns them as a two-column DataTable of resolved IP addresses and machine names.
' GetNetworkComputers fetches a native buffer of SERVER_INFO_101 records and walks it with
' IncrementPointer, one structure size at a time. It resolves each name through DNS, then releases
' the buffer with NetApiBufferFree.
Imports System
Imports System.Runtime.InteropServices
Imports System.Data
Imports System.Net

Public Class NetHelper

#Region "P/Invoke and structures"

    ''' <summary>
    ''' &amp;HFFFFFFFF as Integer is -1, with every bit set, so the enumeration asks for all server
    ''' types.
    ''' </summary>
    Public Const SV_TYPE_ALL As Integer = &HFFFFFFFF

    ''' <summary>
    ''' Field order and types mirror the native level 101 record, so Marshal.PtrToStructure can read
    ''' one entry straight from the buffer.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Public Structure SERVER_INFO_101

        Public Platform_ID As Integer

        <MarshalAs(UnmanagedType.LPWStr)> _
        Public Name As String

        Public Version_Major As Integer
        Public Version_Minor As Integer
        Public Type As Integer

        <MarshalAs(UnmanagedType.LPWStr)> _
        Public Comment As String
    End Structure

    Public Declare Unicode Function NetServerEnum Lib "Netapi32.dll" (ByVal Servername As Integer, ByVal Level As Integer, ByRef Buffer As IntPtr, ByVal PrefMaxLen As Integer, _
       ByRef EntriesRead As Integer, ByRef TotalEntries As Integer, ByVal ServerType As Integer, ByVal DomainName As String, ByRef ResumeHandle As Integer) As Integer

    Public Declare Ansi Function NetApiBufferFree Lib "Netapi32.dll" (ByVal lpBuffer As IntPtr) As Integer

#End Region

    ''' <summary>
    ''' Enumerates the computers visible on the network and returns their IP addresses and names
    ''' </summary>
    Public Shared Function GetNetworkComputers(Optional ByVal DomainName As String = Nothing) As System.Data.DataTable


        Dim svrInfo As New SERVER_INFO_101
        Dim iStatus As Integer = 0
        Dim iServersToEnum As Integer = SV_TYPE_ALL ' Workstations, Servers, SQL Servers, Domain Controllers etc.
        Dim iStructureType As Integer = 101 ' we would like to use type 101
        Dim iDontCare As Integer = 0
        Dim iEntriesRead As Integer
        Dim iTotalEntries As Integer
        Dim ptrInfo As IntPtr
        Dim dt As New DataTable


        Dim col1 As DataColumn = dt.Columns.Add("IPs")
        Dim col2 As DataColumn = dt.Columns.Add("PCs")
        Try
            ' The same -1 value is passed as the preferred maximum length, which lets the API
            ' allocate a buffer large enough for every entry; a Nothing domain enumerates the
            ' primary domain.
            iStatus = NetHelper.NetServerEnum(0, iStructureType, ptrInfo, iServersToEnum, iEntriesRead, iTotalEntries, SV_TYPE_ALL, DomainName, iDontCare)

            ' iStatus == 0 means success...
            If iStatus = 0 Then
                For i As Integer = 0 To iEntriesRead - 1
                    ' Entry i starts i structure sizes past the buffer start; with a 40-byte
                    ' record in a 64-bit process, entry 2 is read at offset 80.
                    svrInfo = DirectCast(Marshal.PtrToStructure(IncrementPointer(ptrInfo, i * Marshal.SizeOf(svrInfo)), GetType(NetHelper.SERVER_INFO_101)), NetHelper.SERVER_INFO_101)
                    Dim row As DataRow = dt.NewRow
                    Dim ips = ""
                    ' All addresses except IPv6 link-local ones are appended to one string; a name
                    ' that DNS cannot resolve throws and ends the loop.
                    For Each ip In Dns.GetHostAddresses(svrInfo.Name)
                        If (Not ip.IsIPv6LinkLocal) Then
                            ips = ips + ip.ToString
                        End If
                    Next
                    row(0) = ips.ToString
                    row(1) = svrInfo.Name.ToString
                    dt.Rows.Add(row)
                Next
            End If
            NetHelper.NetApiBufferFree(ptrInfo)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return dt
    End Function






    ''' <summary>
    ''' Adds a byte offset to a pointer using arithmetic that matches the process bitness; any other
    ''' IntPtr size leaves the result as a zero pointer.
    ''' </summary>
    Private Shared Function IncrementPointer(ByVal ptr As IntPtr, ByVal i As Integer) As IntPtr

        'create localized handles
        Dim returnBuffer As IntPtr = Nothing

        'check system bit size
        If (IntPtr.Size = 4) Then

            'increment pointer according to bit size
            returnBuffer = New IntPtr((ptr.ToInt32 + i))

        ElseIf (IntPtr.Size = 8) Then

            'increment pointer according to bit size
            returnBuffer = New IntPtr((ptr.ToInt64 + i))

        End If

        'return incremented pointer
        Return returnBuffer
    End Function

    Private Sub btnGet_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub
End Class
