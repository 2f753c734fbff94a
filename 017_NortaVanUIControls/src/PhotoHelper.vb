' Finds photos for rows shown in the UI. It turns a row into an appointment Guid or a list of
' carpet IDs, then searches a photo folder tree for file names that contain those values. The
' folder is the current device's branch company App_PhotoPath, or the user's temp folder when that
' path is Nothing, and is resolved once and cached in a shared field. Each public exists or path
' method reads PhotoFolder, maps the row through GetAppID or GetCarpetIDs, and then runs a
' recursive search on file names.
Imports NortaVan.Data
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.Xpo
Imports NortaVan.UI.Controls.uc_CustomerAnalysis
Imports NortaVan.Data.BaseObjects

Public Class PhotoHelper

    ''' <summary>
    ''' Cached photo folder. It stays Nothing until a lookup finds the folder, so every access
    ''' before that checks the disk again and can show the error box again.
    ''' </summary>
    Private Shared _PhotoFolder As IO.DirectoryInfo

    ''' <summary>
    ''' Maps a row to its appointment OID through AppDocs, which pairs a document with an
    ''' appointment. Delivery, Customer, Route, other types, or a missing link all give Guid.Empty.
    ''' </summary>
    Private Shared Function GetAppID(ByVal Row As Object) As Guid
        Dim AppID As Guid = Guid.Empty
        Dim uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
        If TypeOf Row Is xtraInfo Then
            Dim ID As Long = CType(Row, xtraInfo).OID
            ' A carpet's Incoming record leads to its Receipt, whose OID is then looked up as an
            ' AppDocs document.
            Dim Rcpt = (From R In New XPQuery(Of Incoming)(uow) Where R.Carpet.OID = ID Select R.Receipt).FirstOrDefault
            If Not Object.Equals(Rcpt, Nothing) Then
                ' FirstOrDefault on a Guid projection yields Guid.Empty when no AppDocs row
                ' matches.
                AppID = (From ad In New XPQuery(Of AppDocs)(uow) Where ad.Document.OID = Rcpt.OID).Select(Function(ad) ad.Appointment.OID).FirstOrDefault
            End If
        ElseIf TypeOf Row Is Appointment Then
            AppID = CType(Row, Appointment).OID
        ElseIf TypeOf Row Is Receipt Then
            AppID = (From ad In New XPQuery(Of AppDocs)(uow) Where ad.Document.OID = CType(Row, Receipt).OID).Select(Function(ad) ad.Appointment.OID).FirstOrDefault
        ElseIf TypeOf Row Is Delivery Then

        ElseIf TypeOf Row Is Carpet Then
            Dim ID As Long = CType(Row, Carpet).OID
            Dim Rcpt = (From R In New XPQuery(Of Incoming)(uow) Where R.Carpet.OID = ID Select R.Receipt).FirstOrDefault
            If Not Object.Equals(Rcpt, Nothing) Then
                AppID = (From ad In New XPQuery(Of AppDocs)(uow) Where ad.Document.OID = Rcpt.OID).Select(Function(ad) ad.Appointment.OID).FirstOrDefault
            End If
        ElseIf TypeOf Row Is Customer Then

        ElseIf TypeOf Row Is Route Then

        ElseIf TypeOf Row Is BalanceRow Then
            ' The BalanceRow's own OID is used directly as the document OID.
            AppID = (From ad In New XPQuery(Of AppDocs)(uow) Where ad.Document.OID = CType(Row, BalanceRow).OID).Select(Function(ad) ad.Appointment.OID).FirstOrDefault
        End If
        Return AppID
    End Function

    ''' <summary>
    ''' Returns carpet OIDs for a row. xtraInfo and Carpet give their own OID. A Receipt gives every
    ''' carpet on its incomings. A Customer gives every carpet on receipts whose ACCEPTER is that
    ''' customer. Any other type gives an empty list.
    ''' </summary>
    Private Shared Function GetCarpetIDs(ByVal Row As Object) As List(Of Long)
        Dim retVal As New List(Of Long)
        Dim uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
        If TypeOf Row Is xtraInfo Then
            Dim ID As Long = CType(Row, xtraInfo).OID
            retVal.Add(ID)
        ElseIf TypeOf Row Is Appointment Then

        ElseIf TypeOf Row Is Receipt Then
            ' This query opens its own unit of work from dbHelper rather than using uow.
            Dim cIDs = NortaVan.Data.Controler.dbHelper.NewUnitOfWork.Query(Of Receipt)().
                         Where(Function(x) x.OID = CType(Row, Receipt).OID).
                         SelectMany(Function(x) x.Incomings()).
                         Select(Function(c) c.Carpet.OID)
            retVal.AddRange(cIDs)
        ElseIf TypeOf Row Is Delivery Then

        ElseIf TypeOf Row Is Carpet Then
            Dim ID As Long = CType(Row, Carpet).OID
            retVal.Add(ID)
        ElseIf TypeOf Row Is Customer Then
            Dim cIDs = NortaVan.Data.Controler.dbHelper.NewUnitOfWork.Query(Of Receipt)().
                         Where(Function(x) x.ACCEPTER.OID = CType(Row, Customer).OID).
                         SelectMany(Function(x) x.Incomings()).
                         Select(Function(c) c.Carpet.OID)
            retVal.AddRange(cIDs)
        ElseIf TypeOf Row Is Route Then

        End If


        Return retVal
    End Function

    ''' <summary>
    ''' True only when the configured folder, or temp when none is set, exists. A missing folder, or
    ''' any exception while reading the settings chain, is shown in a message box and gives False.
    ''' </summary>
    Public Shared ReadOnly Property PhotoFolderExists As Boolean
        Get
            Dim retval As Boolean = False
            Try
                If Not Object.Equals(NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.Branch.Company.App_PhotoPath, Nothing) Then
                    retval = IO.Directory.Exists(NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.Branch.Company.App_PhotoPath)
                Else
                    retval = IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.Temp)
                End If
                If Not retval Then
                    Dim msg As String = String.Format("Ο φάκελος {0} δεν βρέθηκε", NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.Branch.Company.App_PhotoPath)
                    Throw New IO.DirectoryNotFoundException(msg)
                End If
            Catch ex As Exception
                UiHelper.ShowMessageBox("Φάκελος φωτογραφιών", ex.Message)
            End Try
            Return retval
        End Get
    End Property

    Private Shared ReadOnly Property PhotoFolder() As IO.DirectoryInfo
        Get
            ' The path is resolved only while the field is unset. Once it is assigned, later
            ' changes to the company setting are not picked up.
            If Object.Equals(_PhotoFolder, Nothing) Then
                Try
                    If PhotoFolderExists Then
                        If Not Object.Equals(NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.Branch.Company.App_PhotoPath, Nothing) Then
                            _PhotoFolder = New IO.DirectoryInfo(NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.Branch.Company.App_PhotoPath)
                        Else
                            _PhotoFolder = New IO.DirectoryInfo(My.Computer.FileSystem.SpecialDirectories.Temp)
                        End If
                    End If
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Φάκελος φωτογραφιών", ex.Message)
                End Try
            End If
            Return _PhotoFolder
        End Get
    End Property

    ''' <summary>
    ''' Searches all subfolders for names matching AppID_&lt;guid&gt;*.*, so
    ''' AppID_&lt;guid&gt;_front.jpg counts. Any hit gives True. No folder or no appointment gives
    ''' False.
    ''' </summary>
    Public Shared Function PhotoExists(ByVal Row As Object) As Boolean
        Dim Exist As Boolean
        If Not Object.Equals(PhotoFolder, Nothing) Then
            Dim AppID As Guid = GetAppID(Row)
            If Not Object.Equals(AppID, Guid.Empty) Then
                Dim photoname As String = String.Format("AppID_{0}*.*", AppID.ToString)
                Dim c As Integer = PhotoFolder.GetFiles(photoname, IO.SearchOption.AllDirectories).Count
                If c > 0 Then Exist = True
            End If
        End If
        Return Exist
    End Function
    ''' <summary>
    ''' Tries each carpet ID in order and stops at the first ID that has a file named &lt;ID&gt;.*.
    ''' For example, carpet 1234 matches 1234.jpg in any subfolder but not 12345.jpg. An empty ID
    ''' list gives False.
    ''' </summary>
    Public Shared Function CarpetPhotoExists(ByVal Row As Object) As Boolean
        Dim Exist As Boolean
        If Not Object.Equals(PhotoFolder, Nothing) Then
            Dim cIDs As List(Of Long) = GetCarpetIDs(Row)
            If cIDs.Count > 0 Then
                For Each ID In cIDs
                    Dim photoname As String = String.Format("{0}.*", ID.ToString)
                    Dim c As Integer = PhotoFolder.GetFiles(photoname, IO.SearchOption.AllDirectories).Count
                    If c > 0 Then
                        Exist = True
                        Exit For
                    End If
                Next
            Else
                Exist = False
            End If

        End If
        Return Exist
    End Function

    ''' <summary>
    ''' Returns the full path of the first file matching *_&lt;guid&gt;.*, or Nothing. The Guid must
    ''' come right before the extension, so AppID_&lt;guid&gt;.jpg matches but
    ''' AppID_&lt;guid&gt;_2.jpg does not.
    ''' </summary>
    Public Shared Function PhotoPath(ByVal Row As Object) As String
        Dim AppID As Guid = GetAppID(Row)
        If Not Object.Equals(AppID, Guid.Empty) AndAlso
           Not Object.Equals(PhotoFolder, Nothing) Then
            Dim photoname As String = String.Format("*_{0}.*", AppID.ToString)
            ' The order of GetFiles results is not defined, so with several matches the chosen
            ' file may vary.
            Dim l As List(Of IO.FileInfo) = PhotoFolder.GetFiles(photoname, IO.SearchOption.AllDirectories).ToList
            Return l.Select(Function(x) x.FullName).FirstOrDefault
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Uses only the first carpet ID that GetCarpetIDs returns. It gives the full path of the first
    ''' &lt;ID&gt;.* file found in any subfolder, or Nothing when no folder is set or nothing
    ''' matches.
    ''' </summary>
    Public Shared Function CarpetPhotoPath(ByVal Row As Object) As String
        Dim ID As Long = GetCarpetIDs(Row)(0)
        If Not Object.Equals(ID, Guid.Empty) AndAlso
           Not Object.Equals(PhotoFolder, Nothing) Then
            Dim photoname As String = String.Format("{0}.*", ID.ToString)
            Dim l As List(Of IO.FileInfo) = PhotoFolder.GetFiles(photoname, IO.SearchOption.AllDirectories).ToList
            Return l.Select(Function(x) x.FullName).FirstOrDefault
        Else
            Return Nothing
        End If
    End Function

End Class
