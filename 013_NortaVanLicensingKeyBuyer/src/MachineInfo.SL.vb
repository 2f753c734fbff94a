' Collects hardware and OS identifiers and folds them into one MD5 hex string that names the
' license file and feeds key checks. The hardware values come from Win32ClassInfo queries and a
' registry read, and each is cached per instance once it returns a non-empty value. Encrypt and
' Decrypt use TripleDES with a key and IV taken from the executing assembly's GUID and file
' version attributes.
Option Strict On
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports Microsoft.Win32

''' <summary>
''' This class is used to get current system information
''' </summary>
Public Class MachineInfos
    Private i_processorID As String = Nothing
    Private i_MotherboardID As String = Nothing
    Private i_DiskID As String = Nothing
    Private i_NetworkID As String = Nothing
    Private i_xpKey As String = Nothing
    Private i_MachineID As String = Nothing
    Private i_Bios As String = Nothing
    Private Shared _KeyLib As New Key


    ''' <summary>
    ''' Strips the GUID's hyphens down to 32 hex characters, then takes 24 of them from offset 8.
    ''' That gives 24 ASCII bytes, the size TripleDES expects for a three-part key.
    ''' </summary>
    Friend ReadOnly Property AssemblyKey() As Byte()
        Get
            Dim executingAssembly As Assembly = System.Reflection.Assembly.GetExecutingAssembly
            Dim id As GuidAttribute = CType(executingAssembly.GetCustomAttributes(GetType(GuidAttribute), False)(0), GuidAttribute)
            Dim str As String = id.Value.ToString
            Dim dePassword As String = str.Trim.Replace("-", "").Substring(8, 24)
            Return System.Text.Encoding.ASCII.GetBytes(dePassword)
        End Get
    End Property

    ''' <summary>
    ''' Takes the first 8 characters of the file version string as an 8-byte IV, matching the
    ''' TripleDES block size. A version string shorter than 8 characters makes Substring throw.
    ''' </summary>
    Friend ReadOnly Property AssemblyIV() As Byte()
        Get
            Dim executingAssembly As Assembly = System.Reflection.Assembly.GetExecutingAssembly
            Dim id As AssemblyFileVersionAttribute = CType(executingAssembly.GetCustomAttributes(GetType(AssemblyFileVersionAttribute), False)(0), AssemblyFileVersionAttribute)
            Dim str As String = id.Version
            Dim dePassword As String = str.Trim.Replace("-", "").Substring(0, 8)
            Return System.Text.Encoding.ASCII.GetBytes(dePassword)
        End Get
    End Property

    ''' <summary>
    ''' WriteLine appends a line break to the plaintext, so Decrypt returns the text with that
    ''' trailing line break. Closing the writer flushes the final block first, and
    ''' MemoryStream.ToArray still works on a closed stream.
    ''' </summary>
    Friend Function Encrypt(MainString As String) As String
        Dim ms As New System.IO.MemoryStream()
        Dim tdes As New TripleDESCryptoServiceProvider()
        Dim ct As ICryptoTransform = tdes.CreateEncryptor(Me.AssemblyKey, Me.AssemblyIV)
        Dim cs As New CryptoStream(ms, ct, CryptoStreamMode.Write)
        Dim sw As New System.IO.StreamWriter(cs)
        sw.WriteLine(MainString)
        sw.Close()
        cs.Close()
        Dim buffer As Byte() = ms.ToArray()
        ms.Close()
        Return Convert.ToBase64String(buffer, 0, buffer.Length)
    End Function

    ''' <summary>
    ''' Needs Base64 input encrypted with the same assembly key and IV. Other input fails in
    ''' FromBase64String or during the padding check.
    ''' </summary>
    Friend Function Decrypt(MainString As String) As String
        Dim tdes As New TripleDESCryptoServiceProvider()
        Dim ct As ICryptoTransform = tdes.CreateDecryptor(Me.AssemblyKey, Me.AssemblyIV)
        Dim buffer As Byte() = Convert.FromBase64String(MainString.Trim)
        Dim ms As New System.IO.MemoryStream(buffer)
        Dim cs As New CryptoStream(ms, ct, CryptoStreamMode.Read)
        Dim sr As New System.IO.StreamReader(cs)
        Dim str As String = sr.ReadToEnd
        sr.Close()
        cs.Close()
        ms.Close()
        Return str
    End Function


    Public Sub New()
    End Sub

    ''' <summary>
    ''' Computer system product UUID
    ''' </summary>
    Public ReadOnly Property BiosID As String
        Get
            ' An empty result is not treated as cached, so the query runs again on the next call.
            ' The same holds for the other lazily cached properties.
            If String.IsNullOrEmpty(Me.i_Bios) Then
                Me.i_Bios = Win32ClassInfo.GetClassProperty("Win32_ComputerSystemProduct", "UUID")
            End If
            Return Me.i_Bios
        End Get
    End Property
    ''' <summary>
    ''' Processor ID
    ''' </summary>
    Public ReadOnly Property ProcessorId() As String
        Get
            If String.IsNullOrEmpty(Me.i_processorID) Then
                Me.i_processorID = Win32ClassInfo.GetClassProperty("Win32_processor", "processorId")
            End If
            Return Me.i_processorID
        End Get
    End Property
    ''' <summary>
    ''' Motherboard serial
    ''' </summary>
    Public ReadOnly Property MotherBoardID() As String
        Get
            If String.IsNullOrEmpty(Me.i_MotherboardID) Then
                Me.i_MotherboardID = Win32ClassInfo.GetClassProperty("Win32_BaseBoard", "SerialNumber")
            End If
            Return Me.i_MotherboardID
        End Get
    End Property
    ''' <summary>
    ''' Physical media serial
    ''' </summary>
    Public ReadOnly Property DiskID() As String
        Get
            If String.IsNullOrEmpty(Me.i_DiskID) Then
                Me.i_DiskID = Win32ClassInfo.GetClassProperty("Win32_PhysicalMedia", "SerialNumber")
            End If
            Return Me.i_DiskID
        End Get
    End Property
    ''' <summary>
    ''' Network adapter setting serial
    ''' </summary>
    Public Function NetworkID() As String
        ' Not cached, so every call runs the query again.
        Return Win32ClassInfo.GetClassProperty("Win32_NetworkAdapterSetting", "SerialNumber")
    End Function
    ''' <summary>
    ''' OS Software Key. Not reliable
    ''' </summary>
    Public ReadOnly Property OSKey() As String
        Get
            Dim IsWin64 As Boolean = True

            If String.IsNullOrEmpty(Me.i_xpKey) Then
                Dim is64 As Boolean = Environment.Is64BitOperatingSystem
                Dim software As RegistryKey
                Dim digitalProductId As Byte()

                ' On a 64-bit OS it opens the 64-bit registry view explicitly, so a 32-bit process
                ' reads the same value as a 64-bit one.
                If (Not is64) Then
                    software = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows NT\CurrentVersion", False)
                    digitalProductId = CType(software.GetValue("DigitalProductID"), Byte())
                Else
                    If (is64 = IsWin64) Then
                        software = RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, RegistryView.Registry64)
                        digitalProductId = CType(software.OpenSubKey("Software\Microsoft\Windows NT\CurrentVersion").GetValue("DigitalProductID"), Byte())
                    End If
                End If

                Dim KeyChars As String = ""
                If digitalProductId IsNot Nothing Then
                    ' Copies 15 bytes starting at offset 52. Each of the 25 passes divides that
                    ' 15-byte number by 24 in place, and the remainder picks a character from the
                    ' 24-letter alphabet, which is prepended.
                    Dim Key(14) As Byte
                    Array.Copy(digitalProductId, 52, Key, 0, 15)
                    Dim Chars As String = "BCDFGHJKMPQRTVWXY2346789"
                    Dim i As Integer
                    For i = 0 To 24
                        Dim k As Int16 = 0
                        For j = 14 To 0 Step -1
                            k = CShort(k * 256 Xor Key(j))
                            Key(j) = CByte(Int(k / 24))
                            k = CShort(k Mod 24)
                        Next
                        KeyChars = Chars.Substring(k, 1) & KeyChars
                    Next
                    ' Inserting hyphens at positions 20, 15, 10 and 5, working right to left,
                    ' splits the 25 characters into five groups of five.
                    For i = 4 To 1 Step -1
                        KeyChars = KeyChars.Insert(i * 5, "-")
                    Next
                End If
                Me.i_xpKey = KeyChars
            End If
            Return Me.i_xpKey
        End Get
    End Property

    ''' <summary>
    ''' Represents this machine. Not 100% unique)
    ''' </summary>
    Public ReadOnly Property GetMachineID As String
        Get
            ' Joins the OS key, a fixed zero string, the motherboard, processor and disk values
            ' with "|". The result is lowercased, trimmed and stripped of spaces, so casing and
            ' spacing differences in the values don't change the hash. The MD5 digest is stored as
            ' a hex string and reused for the life of this instance.
            If String.IsNullOrEmpty(Me.i_MachineID) Then
                Dim _processorId = Me.OSKey
                Dim _biosId = "000000000000"
                Dim _motherBoardId = Me.MotherBoardID
                Dim _processorId1 = Me.ProcessorId
                Dim _diskId = Me.DiskID

                Dim Md5Ce As New MD5CryptoServiceProvider
                Dim LicKey As String = String.Format("{0}|{1}|{2}|{3}|{4}",
                                                _processorId, _biosId, _motherBoardId, _processorId1, _diskId)
                LicKey = LicKey.ToLower.Trim.Replace(" ", "")

                Dim hash() = Md5Ce.ComputeHash(System.Text.Encoding.ASCII.GetBytes(LicKey))
                Dim KeyMD5 = _KeyLib.GetHexStringFromBytes(hash)

                Me.i_MachineID = KeyMD5
            End If
            Return Me.i_MachineID
        End Get
    End Property

End Class
