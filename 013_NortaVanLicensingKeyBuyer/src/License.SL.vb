' Keeps per-machine license and registration records and per-feature signature keys in two
' encrypted XML DataSets under the application's Data folder. Signatures and Licenses each load
' their DataSet once, creating and saving an empty file first when none exists. The row lookups,
' status checks and update methods all go through those cached sets. After an edit, most writers
' save the whole license set back to the file named by the machine ID. ValidateLicense checks the
' stored row, then rebuilds and verifies the key through KeyBuyer with the feature's signature key
' and IV, and caches each valid result per feature.
Imports System.Security.Cryptography
Imports NortaVan.Core.General
Imports NortaVan.Licensing


Partial Public Class License
    Friend MachineDetails As New MachineInfos
    Friend sigPath As String = $"{System.Windows.Forms.Application.StartupPath}\Data\Signatures.xml"
    ''' <summary>
    ''' Field initializers run in declaration order, so MachineDetails must stay above this line
    ''' because MachineID reads from it. Any change to the hardware values behind the ID gives a
    ''' different file name, and the existing license file is then no longer found.
    ''' </summary>
    Friend licPath As String = $"{System.Windows.Forms.Application.StartupPath}\Data\{MachineID}.lic"

    Private _signatures As DataSet = Nothing
    Private _SignsEncryptor As CryptoXML.XMLEncryptor

    ''' <summary>
    ''' Created on first use and reused afterwards, so Signatures reads and writes with one
    ''' encryptor instance.
    ''' </summary>
    Private ReadOnly Property SignsEncryptor As CryptoXML.XMLEncryptor
        Get
            If _SignsEncryptor Is Nothing Then _SignsEncryptor = New CryptoXML.XMLEncryptor("licuser", "<SIGNATURES_PASSWORD>")
            Return _SignsEncryptor
        End Get

    End Property
    ''' <summary>
    ''' Loads once and caches in _signatures. A missing file is first written as an empty "Signs"
    ''' table and then read back, so both paths end with the decrypted file contents. Later calls
    ''' return the cached set without touching the disk.
    ''' </summary>
    Public Function Signatures() As DataSet
        If _signatures Is Nothing Then
            If Not IO.File.Exists(sigPath) Then
                _signatures = New DataSet
                SignTable()
                SignsEncryptor.WriteEncryptedXML(_signatures, sigPath)
            End If
            _signatures = SignsEncryptor.ReadEncryptedXML(sigPath)
            If Not _signatures.Tables.Contains("Signs") Then SignTable()
        End If
        ' DataTable.PrimaryKey returns an empty array rather than Nothing when no key is set, so
        ' this branch runs and reapplies the Feature plus Version key that Rows.Find in SigRow
        ' depends on.
        With _signatures.Tables("Signs")
            ' Setting PrimaryKey to a Table (Without PrimaryKey gives the ability to add duplicate rows)
            If .PrimaryKey IsNot Nothing Then .PrimaryKey = {.Columns("Feature"), .Columns("Version")}
        End With
        Return _signatures
    End Function
    ''' <summary>
    ''' Adds the "Signs" table to _signatures, so _signatures must already exist. The composite key
    ''' rejects a second row for the same Feature and Version.
    ''' </summary>
    Private Sub SignTable()
        Dim table As New DataTable("Signs")
        table.Columns.Add("Feature", GetType(Short))
        table.Columns.Add("Version", GetType(Short))
        table.Columns.Add("LicenseKey", GetType(String))
        table.Columns.Add("LicenseIV", GetType(String))
        _signatures.Tables.Add(table)
        table.PrimaryKey = {table.Columns("Feature"), table.Columns("Version")}
    End Sub

    ''' <summary>
    ''' Accepts the key only if it parses as a Guid and returns False otherwise. On success it
    ''' appends a registration row with blank contact fields and saves the whole license set. Column
    ''' types convert the values: mobile becomes the string "1" and Newsletters becomes True.
    ''' </summary>
    Public Function UpdateRegInfos(Key As String) As Boolean
        Dim OK = False
        Dim parsedGuid As Guid
        If Guid.TryParse(Key, parsedGuid) Then
            Dim row As DataRow = RegInfos().NewRow()
            With row
                .Item("company") = ""
                .Item("contact") = ""
                .Item("email") = ""
                .Item("website") = ""
                .Item("facebook") = ""
                .Item("phone") = ""
                .Item("mobile") = 1
                .Item("Newsletters") = 1
                .Item("Key") = New Guid(Key)
            End With
            RegInfos.Rows.Add(row)
            LicenseEncryptor.WriteEncryptedXML(_Licenses, licPath)
            OK = True
        End If
        Return OK
    End Function

    Private _LicenseEncryptor As CryptoXML.XMLEncryptor
    Private ReadOnly Property LicenseEncryptor As CryptoXML.XMLEncryptor
        Get
            If _LicenseEncryptor Is Nothing Then _LicenseEncryptor = New CryptoXML.XMLEncryptor("licuser", "<LICENSE_PASSWORD>")
            Return _LicenseEncryptor
        End Get

    End Property


    ''' <summary>
    ''' Cached license DataSet, filled by Licenses and written back by every update method.
    ''' </summary>
    Private _Licenses As DataSet = Nothing
    ''' <summary>
    ''' When no file exists, it saves an empty set holding both tables, then reads the file back.
    ''' For older files, it adds either missing table after the read and saves again only when the
    ''' registration table was missing. LicTable and RegInfos call back into Licenses, which is why
    ''' _Licenses is assigned before they run.
    ''' </summary>
    Public Function Licenses() As DataSet
        If _Licenses Is Nothing Then
            If Not IO.File.Exists(licPath) Then
                _Licenses = New DataSet
                _Licenses.Tables.Add(LicTable())
                _Licenses.Tables.Add(RegInfos())
                LicenseEncryptor.WriteEncryptedXML(_Licenses, licPath)
            End If
            _Licenses = LicenseEncryptor.ReadEncryptedXML(licPath)
            If Not _Licenses.Tables.Contains("i_Licenses") Then _Licenses.Tables.Add(LicTable())
            If Not _Licenses.Tables.Contains("i_RegInfos") Then
                _Licenses.Tables.Add(RegInfos())
                LicenseEncryptor.WriteEncryptedXML(_Licenses, licPath)
            End If
            ' Setting PrimaryKey to a Table (Without PrimaryKey gives the ability to add duplicate rows)
            If LicTable().PrimaryKey IsNot Nothing Then LicTable().PrimaryKey = {LicTable().Columns("AppID"), LicTable().Columns("FeatureID"), LicTable().Columns("Version")}
            With _Licenses.Tables("i_RegInfos")
                ' Setting PrimaryKey to a Table (Without PrimaryKey gives the ability to add duplicate rows)
                If .PrimaryKey IsNot Nothing Then .PrimaryKey = {.Columns("email")}
            End With
        End If
        Return _Licenses
    End Function

    ''' <summary>
    ''' Returns the stored table when it exists. Otherwise it returns a new, detached table that the
    ''' caller must add to the set.
    ''' </summary>
    Private Function LicTable() As DataTable
        If Licenses.Tables.Item("i_Licenses") Is Nothing Then
            Dim table As DataTable
            table = New DataTable("i_Licenses")
            table.Columns.Add("AppID", GetType(Int16))
            table.Columns.Add("FeatureID", GetType(Int16))
            table.Columns.Add("Version", GetType(Int16))
            table.Columns.Add("LicenseType", GetType(Int16))
            table.Columns.Add("SerialNumber", GetType(String))
            table.Columns.Add("Key", GetType(String))
            table.Columns.Add("Created", GetType(Date))
            table.Columns.Add("Unlocked", GetType(Date))
            table.Columns.Add("Accessed", GetType(Date))
            table.Columns.Add("ValidUntil", GetType(Date))
            table.Columns.Add("Extended", GetType(Int16))
            Return table
        End If
        Return Licenses.Tables.Item("i_Licenses")
    End Function

    ''' <summary>
    ''' Same pattern as LicTable: it returns the existing registration table, or else a new one that
    ''' is not yet in the set.
    ''' </summary>
    Private Function RegInfos() As DataTable
        If Licenses.Tables.Item("i_RegInfos") Is Nothing Then
            Dim table As DataTable
            table = New DataTable("i_RegInfos")
            table.Columns.Add("company", GetType(String))
            table.Columns.Add("contact", GetType(String))
            table.Columns.Add("email", GetType(String))
            table.Columns.Add("website", GetType(String))
            table.Columns.Add("facebook", GetType(String))
            table.Columns.Add("phone", GetType(String))
            table.Columns.Add("mobile", GetType(String))
            table.Columns.Add("Newsletters", GetType(Boolean))
            table.Columns.Add("Key", GetType(String))
            Return table
        End If
        Return Licenses.Tables.Item("i_RegInfos")
    End Function


    Public ReadOnly Property EMail As String
        Get
            ' Returns the first non-empty SerialNumber across all license rows. UpdateLicense
            ' stores the caller's email in that column, or Nothing when no row has one.
            Return CStr(LicTable().AsEnumerable().Where(Function(row) Not String.IsNullOrEmpty(CStr(row("SerialNumber")))).Select(Function(row) row("SerialNumber")).FirstOrDefault())
        End Get
    End Property


    Public Sub New()
        Try
        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Exits with False when the feature has no signature row or the stored row lacks a serial or
    ''' key. It also exits when the last access date is later than today. The results from KeyBuyer
    ''' are written into the passed-in row, not into the looked-up one.
    ''' </summary>
    Friend Function ActivateLicense(row As DataRow, App As Apps, Feature As Feature) As Boolean
        Dim Success As Boolean = False
        Dim Row1 = LicRow(App, Feature)
        Dim SigRow1 = SigRow(Feature)
        If SigRow1 Is Nothing Then Exit Function
        If Row1 IsNot Nothing Then
            If Row1("SerialNumber") Is DBNull.Value Then Exit Function
            If Row1("Key") Is DBNull.Value Then Exit Function
            If Row1("Accessed") > Date.Today Then Exit Function
            Dim keyLib As New Key
            Dim buyer As New KeyBuyer(keyLib._MyCompanyKey(CStr(SigRow1("LicenseKey"))), keyLib._MyCompanyIV(CStr(SigRow1("LicenseIV"))))
            Dim info As LicenseInfo = buyer.BuyKey(MachineDetails.GetMachineID, CStr(Row1("SerialNumber")), CStr(Row1("Key")), CDate(Row1("Unlocked")))
            If info IsNot Nothing Then
                row.Item("LicenseType") = info.LicenseType
                row.Item("FeatureID") = info.Feature
                row.Item("ValidUntil") = info.ValidUntil
                Try
                    ' An error while saving is swallowed, and the method still reports success.
                    LicenseEncryptor.WriteEncryptedXML(Licenses, licPath)
                Catch ex As Exception
                End Try
                Success = True
            End If
        End If
        Return Success
    End Function
    ''' <summary>
    ''' Looks up the row for the current major version. If there is none, it inserts a row under the
    ''' given Version. An existing row keeps its Version, but all its dates are reset and Extended
    ''' goes back to 0. With the default Days of 30, a call today sets ValidUntil to today plus 30
    ''' days.
    ''' </summary>
    Public Function UpdateLicense(Application As Apps, feature As Feature, Version As Short, Type As Int16, email As String, Key As String, Optional Days As Integer = 30) As Boolean
        Dim OK = False
        Dim row = LicRow(Application, feature)
        If Object.Equals(row, Nothing) Then
            Dim newRow = LicTable().NewRow()
            With newRow
                .Item("AppID") = CShort(Application)
                .Item("FeatureID") = CShort(feature)
                .Item("Version") = Version
                .Item("LicenseType") = Type
                .Item("SerialNumber") = email
                .Item("Key") = Key
                .Item("Created") = Date.Today
                .Item("Unlocked") = Date.Today
                .Item("Accessed") = Date.Today
                .Item("ValidUntil") = Date.Today.AddDays(Days)
                .Item("Extended") = 0
            End With
            LicTable.Rows.Add(newRow)
            LicenseEncryptor.WriteEncryptedXML(_Licenses, licPath)
            OK = True
        Else
            With row
                .Item("LicenseType") = Type
                .Item("SerialNumber") = email
                .Item("Key") = Key
                .Item("Created") = Date.Today
                .Item("Unlocked") = Date.Today
                .Item("Accessed") = Date.Today
                .Item("ValidUntil") = Date.Today.AddDays(Days)
                .Item("Extended") = 0
            End With
            LicenseEncryptor.WriteEncryptedXML(_Licenses, licPath)
            OK = True
        End If
        Return OK
    End Function
    Public Function CreateNewLicense(Application As Apps, Feature As Feature) As License
        Return New License()
    End Function

    ''' <summary>
    ''' Public entry for integer codes, which are cast to the enums before the private overload
    ''' runs.
    ''' </summary>
    Public Function ValidateLicense(Application As Int16, Feature As Int16) As NortaVan.Core.General.LicenseStatus
        Return ValidateLicense(CType(Application, Apps), CType(Feature, Feature))
    End Function
    ''' <summary>
    ''' Counts whole days from today to ValidUntil, so a date ten days ahead gives 10, a past date
    ''' gives a negative number, and a missing row gives 0.
    ''' </summary>
    Public Function DaysToGo(Application As Apps, Feature As Feature, Optional ValitateDetails As Boolean = True) As Integer
        Dim OK = 0
        Dim row = LicRow(Application, Feature)
        If Not Object.Equals(row, Nothing) Then OK = CInt(DateDiff(DateInterval.Day, Date.Today, CDate(row.Item("ValidUntil"))))
        Return OK
    End Function
    ''' <summary>
    ''' Records today's access before any checks. Without a signature row, the function exits and
    ''' returns the default value of the status enum. A missing serial or key yields None. With
    ''' details enabled, a clock set back yields ClockFiled, and seven or fewer remaining days yield
    ''' Expired. Only a non-Nothing LicenseInfo from BuyKey yields Valid.
    ''' </summary>
    Private Function ValidateLicense(Application As Apps, Feature As Feature, Optional ValitateDetails As Boolean = True) As NortaVan.Core.General.LicenseStatus
        Dim OK = NortaVan.Core.General.LicenseStatus.None
        Dim Row1 = LicRow(Application, Feature)
        Dim SigRow1 = SigRow(Feature)
        If Not Object.Equals(Row1, Nothing) Then UpdateLastAccess(Application, Feature)
        If SigRow1 Is Nothing Then Exit Function
        If Row1 IsNot Nothing Then
            If Row1("SerialNumber") Is DBNull.Value Then
                OK = NortaVan.Core.General.LicenseStatus.None
            Else
                If Row1("Key") Is DBNull.Value Then
                    OK = NortaVan.Core.General.LicenseStatus.None
                Else
                    If ValitateDetails Then
                        If Row1("Accessed") > Date.Today Then Return NortaVan.Core.General.LicenseStatus.ClockFiled
                        If Not (DateDiff(DateInterval.Day, Date.Today, CDate(Row1.Item("ValidUntil"))) > 7) Then Return NortaVan.Core.General.LicenseStatus.Expired
                        If DateDiff(DateInterval.Day, Date.Today, CDate(Row1.Item("ValidUntil"))) < 0 Then Return NortaVan.Core.General.LicenseStatus.SoftExpired
                    End If
                    Dim keyLib As New Key
                    Dim buyer As New KeyBuyer(keyLib._MyCompanyKey(CStr(SigRow1("LicenseKey"))), keyLib._MyCompanyIV(CStr(SigRow1("LicenseIV"))))
                    Dim info As LicenseInfo = buyer.BuyKey(MachineDetails.GetMachineID, CStr(Row1("SerialNumber")), CStr(Row1("Key")), CDate(Row1("Unlocked")))
                    If info IsNot Nothing Then
                        OK = NortaVan.Core.General.LicenseStatus.Valid
                        ' Dictionary.Add throws if the feature is already present. IsLicensed
                        ' checks ContainsKey before it calls this method.
                        ValidatedLicenses.Add(Feature, OK)
                    End If
                End If
            End If
        End If
        Return OK
    End Function
    ''' <summary>
    ''' Moves Accessed forward to today but never back. A later Accessed date is left for the
    ''' callers' clock checks. The file is rewritten at most once per day per row.
    ''' </summary>
    Friend Sub UpdateLastAccess(Application As Apps, Feature As Feature)
        Dim row = LicRow(Application, Feature)
        If row IsNot Nothing Then
            If row.Item("Accessed") < Date.Today Then
                row.Item("Accessed") = Date.Today
                UpdateLicenseFile()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Default indexer that returns the row's ValidUntil date. With no row it returns Nothing,
    ''' which is Date.MinValue.
    ''' </summary>
    Default Friend ReadOnly Property LastUpdate(Application As Apps, Feature As Feature) As Date
        Get
            Dim row = LicRow(Application, Feature)
            If Not Object.Equals(row, Nothing) Then Return CDate(row.Item("ValidUntil"))
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' If the save fails, RejectChanges reverts every uncommitted change in the whole license set,
    ''' not just the access date.
    ''' </summary>
    Private Sub UpdateLicenseFile()
        Try
            LicenseEncryptor.WriteEncryptedXML(Licenses, licPath)
        Catch ex As Exception
            Licenses.RejectChanges()
        End Try
    End Sub
    ''' <summary>
    ''' The lookup key always takes the running application's major version as the third value. With
    ''' CreateInNotExist it adds an empty row, whose key columns are all null.
    ''' </summary>
    Friend ReadOnly Property LicRow(Application As Int16, Feature As Int16, Optional CreateInNotExist As Boolean = False) As DataRow
        Get
            Dim row As DataRow = Nothing
            If Licenses() IsNot Nothing Then row = LicTable().Rows.Find({Application, Feature, My.Application.Info.Version.Major})
            If Object.Equals(row, Nothing) AndAlso CreateInNotExist Then row = LicTable().Rows.Add()
            Return row
        End Get
    End Property
    ''' <summary>
    ''' Uses the first table in the signature set and the current major version. It returns Nothing
    ''' when no row matches.
    ''' </summary>
    Friend ReadOnly Property SigRow(Feature As Integer) As DataRow
        Get
            Dim row As DataRow = Nothing
            If Signatures() Is Nothing Then Return row
            row = Signatures.Tables.Item(0).Rows.Find({Feature, My.Application.Info.Version.Major})
            Return row
        End Get
    End Property

    Public ReadOnly Property MachineID As String
        Get
            Return MachineDetails.GetMachineID
        End Get
    End Property

    ''' <summary>
    ''' Returns the index of the existing row. Otherwise it appends a placeholder row with type
    ''' None, no serial or key, and all dates set to today. That placeholder is added to the table
    ''' but not saved to the file here.
    ''' </summary>
    Friend ReadOnly Property LicenseRowIndex(Application As Apps, Feature As Feature, Version As String) As Integer
        Get
            Dim I As Integer = 0
            Dim row = LicRow(Application, Feature)
            If Not row Is Nothing Then
                I = LicTable.Rows.IndexOf(row)
            Else
                Dim newRow = LicTable().NewRow()
                With newRow
                    .Item("AppID") = Application
                    .Item("FeatureID") = Feature
                    .Item("Version") = My.Application.Info.Version.Major
                    .Item("LicenseType") = LicenseTypes.None
                    .Item("SerialNumber") = Nothing
                    .Item("Key") = Nothing
                    .Item("Created") = Date.Today
                    .Item("Unlocked") = Date.Today
                    .Item("Accessed") = Date.Today
                    .Item("ValidUntil") = Date.Today
                    .Item("Extended") = 0
                End With
                LicTable.Rows.Add(newRow)
                I = LicTable.Rows.IndexOf(newRow)
            End If
            Return I
        End Get
    End Property

    ''' <summary>
    ''' Registration counts as present as soon as the registration table holds any row.
    ''' </summary>
    Public ReadOnly Property IsRegistered As Boolean
        Get
            Return Not Object.Equals(RegRow(), Nothing)
        End Get
    End Property

    ''' <summary>
    ''' Each call adds 7 days to ValidUntil and increments Extended, but only while Extended is 2 or
    ''' lower. Starting from 0, three calls succeed and add 21 days. The fourth call returns False.
    ''' Each success saves the file.
    ''' </summary>
    Public Function Extend(App As Apps, Feature As Feature) As Boolean
        Dim OK As Boolean = Nothing
        Dim row1 = LicRow(App, Feature)
        If Not Object.Equals(row1, Nothing) Then
            If row1.Item("Extended") <= 2 Then
                With row1
                    .Item("ValidUntil") = CDate(.Item("ValidUntil")).AddDays(7)
                    .Item("Extended") += 1
                End With
                LicenseEncryptor.WriteEncryptedXML(_Licenses, licPath)
                OK = True
            End If
        End If
        Return OK
    End Function
    ''' <summary>
    ''' Keyed by feature alone, so one valid result is reused for every App value with that feature.
    ''' The result holds for the life of this instance.
    ''' </summary>
    Public ReadOnly Property IsLicensed(App As Apps, Feature As Feature) As Boolean
        Get
            Dim I = False
            If Not ValidatedLicenses.ContainsKey(Feature) Then
                If ValidateLicense(App, Feature) = NortaVan.Core.General.LicenseStatus.Valid Then I = True
            Else
                I = True
            End If
            Return I
        End Get

    End Property
    Public ReadOnly Property IsLicensed(App As Int16, Feature As Int16) As Boolean
        Get
            Dim I = False
            If Not ValidatedLicenses.ContainsKey(CType(Feature, Feature)) Then
                If ValidateLicense(App, Feature) = NortaVan.Core.General.LicenseStatus.Valid Then I = True
            Else
                I = True
            End If
            Return I
        End Get

    End Property

    ''' <summary>
    ''' Only the first registration row is ever used. An empty table returns Nothing.
    ''' </summary>
    Protected Function RegRow() As DataRow
        Dim row As DataRow = Nothing
        If RegInfos() Is Nothing Then Return row
        If RegInfos.Rows.Count = 0 Then Return row
        Return RegInfos.Rows(0)
    End Function

    ''' <summary>
    ''' Per-instance cache filled only with Valid results from ValidateLicense.
    ''' </summary>
    Private ReadOnly ValidatedLicenses As New Dictionary(Of NortaVan.Core.General.Feature, NortaVan.Core.General.LicenseStatus)
End Class
