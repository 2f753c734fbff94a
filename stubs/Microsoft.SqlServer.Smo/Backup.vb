' Stand-in for SMO's Backup: SqlBackup copies the database file to each file device, gzip-compressed
' when CompressionOption is On, and raises PercentComplete as the copy goes.
Imports System.IO.Compression

Namespace Microsoft.SqlServer.Management.Smo

    Public Enum DeviceType
        File = 2
    End Enum

    Public Enum BackupActionType
        Database = 0
    End Enum

    Public Enum BackupCompressionOptions
        [Default] = 0
        [On] = 1
        Off = 2
    End Enum

    Public Enum BackupTruncateLogType
        TruncateOnly = 0
        NoTruncate = 1
        Truncate = 2
    End Enum

    Public Class BackupDeviceItem
        Public Sub New(name As String, deviceType As DeviceType)
            Me.Name = name
            Me.DeviceType = deviceType
        End Sub
        Public ReadOnly Property Name As String
        Public ReadOnly Property DeviceType As DeviceType
    End Class

    Public Class BackupDeviceList
        Inherits List(Of BackupDeviceItem)
        Public Sub AddDevice(name As String, deviceType As DeviceType)
            Add(New BackupDeviceItem(name, deviceType))
        End Sub
    End Class

    Public Class PercentCompleteEventArgs
        Inherits EventArgs
        Public Sub New(percent As Integer)
            Me.Percent = percent
        End Sub
        Public ReadOnly Property Percent As Integer
    End Class

    Public Delegate Sub PercentCompleteEventHandler(sender As Object, e As PercentCompleteEventArgs)

    Public Class Backup
        Public Property Action As BackupActionType
        Public Property Database As String
        Public Property BackupSetName As String
        Public Property BackupSetDescription As String
        ''' <summary>
        ''' Incremental is never read by SqlBackup, so each device always gets a full copy of the
        ''' database file, whereas SMO makes a differential backup when Incremental is True.
        ''' </summary>
        Public Property Incremental As Boolean
        Public Property Initialize As Boolean
        Public Property LogTruncation As BackupTruncateLogType
        Public Property CompressionOption As BackupCompressionOptions
        Public Property PercentCompleteNotification As Integer = 10
        Public ReadOnly Property Devices As New BackupDeviceList

        Public Event PercentComplete As PercentCompleteEventHandler

        Public Sub SqlBackup(srv As Server)
            Dim source = srv.DatabaseFile(Database)
            If Not File.Exists(source) Then Throw New SmoException($"Backup failed: database '{Database}' does not exist.")
            If Devices.Count = 0 Then Throw New SmoException("Backup failed: no backup device.")
            Dim stepPercent = Math.Max(1, PercentCompleteNotification)
            ' The file is read shared, so a database still open in the program can be copied.
            Using input As New FileStream(source, FileMode.Open, FileAccess.Read, FileShare.ReadWrite Or FileShare.Delete)
                Dim buffer(81919) As Byte
                For Each device In Devices
                    input.Position = 0
                    Dim target = device.Name.Replace("\"c, Path.DirectorySeparatorChar)
                    Dim folder = Path.GetDirectoryName(target)
                    If Not String.IsNullOrEmpty(folder) Then Directory.CreateDirectory(folder)
                    ' FileMode.Create replaces any existing backup file whatever Initialize holds,
                    ' whereas SMO appends the new backup set to existing media unless Initialize
                    ' is True.
                    Using output As Stream = New FileStream(target, FileMode.Create, FileAccess.Write)
                        Using writer As Stream = If(CompressionOption = BackupCompressionOptions.On, New GZipStream(output, CompressionMode.Compress, True), output)
                            Dim copied As Long = 0, reported As Integer = 0
                            Do
                                Dim n = input.Read(buffer, 0, buffer.Length)
                                If n = 0 Then Exit Do
                                writer.Write(buffer, 0, n)
                                copied += n
                                Dim percent = CInt(copied * 100 \ Math.Max(1L, input.Length))
                                If percent >= reported + stepPercent AndAlso percent < 100 Then
                                    reported = percent
                                    RaiseEvent PercentComplete(Me, New PercentCompleteEventArgs(percent))
                                End If
                            Loop
                        End Using
                    End Using
                Next
            End Using
            RaiseEvent PercentComplete(Me, New PercentCompleteEventArgs(100))
        End Sub
    End Class

End Namespace
